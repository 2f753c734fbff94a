' Adds read-only views over license rows and a way to read the validity text embedded in an unlock
' key. InfosFromKey uses the feature's signature key and IV to decrypt one block from the key.
' LicenseInfos wraps a single row and returns default values when that row is missing.
Imports NortaVan.Core.General
Partial Public Class License

    Public ReadOnly Property GetAccountInfo()
        Get

        End Get
    End Property

    ''' <summary>
    ''' CreateInNotExist is not passed on, so a missing row produces a LicenseInfos with no row.
    ''' </summary>
    Public ReadOnly Property GetLicenseInfo(app As Apps, Feature As Feature, Optional CreateInNotExist As Boolean = False) As LicenseInfos
        Get
            Return New LicenseInfos(LicRow(app, Feature))
        End Get
    End Property

    ''' <summary>
    ''' Any failure returns Nothing, including a missing signature row or a key shorter than 48
    ''' characters once hyphens are removed.
    ''' </summary>
    Public Function InfosFromKey(Application As Apps, Feature As Feature, Unlock As String) As LicenseInfo
        Dim info As LicenseInfo = Nothing
        Try
            Dim SigRow1 = SigRow(Feature)
            Dim keyLib As New Key
            Dim licenseKey = keyLib._MyCompanyKey(CStr(SigRow1("LicenseKey")))
            Dim iv = keyLib._MyCompanyIV(CStr(SigRow1("LicenseIV")))
            Dim buyer As KeyBuyer = New KeyBuyer(licenseKey, iv)
            ' With hyphens removed, characters 32 to 47 are taken as 16 hex digits, which gives 8
            ' bytes for the checksum block.
            Dim unlocktext As String = Unlock.Replace("-", "").Substring(32, 16)
            Dim checksum = keyLib.GetBytesFromHexString(unlocktext)
            Dim validuntil As String = buyer.Decrypt(checksum, licenseKey, iv)
            info = New LicenseInfo(validuntil, Date.Today)
        Catch ex As Exception
        End Try
        Return info
    End Function

    Private Function Decrypted(data() As Byte) As String
        Return Nothing
    End Function

    ''' <summary>
    ''' Read-only view of one license row. The email comes from the SerialNumber column.
    ''' </summary>
    Public Class LicenseInfos

        Private ReadOnly NewRow As DataRow
        Public Sub New(Row As DataRow)
            NewRow = Row
        End Sub
        ''' <summary>
        ''' This constructor leaves the row as Nothing, so every property returns its default.
        ''' </summary>
        Public Sub New(Key As String)
        End Sub
        Public ReadOnly Property Created As Date
            Get
                If Not Object.Equals(NewRow, Nothing) Then Return CDate(NewRow.Item("Created"))
                Return Nothing
            End Get
        End Property
        Public ReadOnly Property ValidUntil As Date
            Get
                If Not Object.Equals(NewRow, Nothing) Then Return CDate(NewRow.Item("ValidUntil"))
                Return Nothing
            End Get
        End Property
        Public ReadOnly Property EMail As String
            Get
                If Not Object.Equals(NewRow, Nothing) Then Return CStr(NewRow.Item("SerialNumber"))
                Return Nothing
            End Get
        End Property
    End Class
End Class
