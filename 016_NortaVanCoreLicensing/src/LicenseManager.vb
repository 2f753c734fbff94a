' Loads and checks a signed license file named after the entry assembly, then caches the result in
' a shared field that feature queries and text summaries read from. The License property validates
' lazily on its first read. ValidateLicense builds an RSA verifier from the keys supplied by
' Helper.RSAKey, checks the file text and stores the validated license in the cache.
' CreateDemoLicense signs a trial license with a PEM signature, caches it and appends its readable
' text to the same file. SaveLicense signs a given license and writes it there too.
Imports Babel.Licensing
Imports System.IO
Imports System.Linq
Imports System.Reflection
Imports System.Text
Imports DevExpress.Services.Internal
Imports NortaVan.Utils.Params

Public Class LicenseManager

    ''' <summary>
    ''' Because _license is Shared, every instance reads the same cached license.
    ''' </summary>
    Public Shared ReadOnly Instance As LicenseManager = New LicenseManager()
    'if you want to save the license info for later calls to this instance, then assign it here
    Private Shared _license As ILicense

    Public ReadOnly Property License As ILicense
        Get
            ' If validation fails before _license is assigned, the cache stays Nothing and the
            ' next read runs the whole check again.
            If Object.Equals(_license, Nothing) Then _license = ValidateLicense()
            Return _license
        End Get
    End Property


    Private ReadOnly Property asm() As Assembly
        Get
            Return Assembly.GetEntryAssembly()
        End Get
    End Property


    Private ReadOnly Property MainType() As Type
        Get
            ' Passed to Validate as the licensed type; FirstOrDefault gives Nothing when the entry
            ' assembly has no type named frmMain.
            Return (From x In asm.GetTypes() Where x.Name = "frmMain").FirstOrDefault()
        End Get
    End Property


    Public ReadOnly Property LicenseFileName() As String
        Get
            ' For example, an entry assembly named App yields App.lic, which the relative path
            ' resolves against the current directory.
            Return asm.GetName().Name & ".lic"
        End Get
    End Property


    Public Function HasFeature(ByVal name As String) As Boolean
        ' Reading License may trigger validation, and with no license there are no features.
        If License Is Nothing Then Return False
        Return (From item In License.Features Where item.Name = name).Any()
    End Function

    Public Function GetFeatureData(ByVal name As String) As Byte()
        ' With no license this returns an empty array; with a license but no feature of that name,
        ' First throws InvalidOperationException.
        Return If((Not License Is Nothing), (From item In License.Features Where item.Name = name).First().Data, New Byte() {})
    End Function

    Public Function GetFeature(ByVal name As String) As Feature
        ' With no license this returns Nothing; a missing feature name makes First throw.
        Return If((Not License Is Nothing), (From item In License.Features Where item.Name = name).First(), Nothing)
    End Function

    Public Function ValidateLicense() As ILicense

        Dim signature = CreateSignature()
        Dim keys = signature.ExportKeys(True)

        ' The verifier is built from keys exported from a signature over Helper.RSAKey's keys, so
        ' it matches what SaveLicense signs with.
        Dim verifier = RSASignature.FromKeys(keys)
        Dim licMan = New StringLicenseManager With {.SignatureProvider = verifier}

        Try
            Dim builder = New StringLicenseBuilder(CreateSignature())
            ' Loads the license file into a builder so that its first license key can be checked
            ' separately below.
            Licenseable.Load(builder, LicenseFileName)

            Dim lic = New StringLicense
            ' The file text is checked against the frmMain type, and the result is cached before
            ' the second check runs.
            _license = licMan.Validate(File.ReadAllText(LicenseFileName), MainType, Nothing)

            ' If this check throws, the method returns Nothing, while _license keeps the value
            ' assigned above.
            licMan.Validate(builder.ToLicenses()(0).LicenseKey, Nothing, Nothing)

        Catch bex As BabelLicenseException
            ' Every failure, whether it is Babel-specific or not, produces Nothing instead of an
            ' exception.
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try

        ' Returns through the property, which now reads the cached value.
        Return License
    End Function

    Private Sub CreateDemoLicense()
        Try
            'for trial
            'set TrialDays to 7
            Dim machineKey = HardwareId.Create().ToMachineKey(5)
            Dim signature = CType(Pem.ReadSignature("NortaVan.pem"), RSASignature)
            ' The calls nest from the inside out: target assembly, unique id, hardware key, 7
            ' trial days, a run limit of 15, expiry at today plus 7 days, four features, licensee
            ' details, and finally signing.
            Dim licenseBuilder = Licenseable.SignWith(Licenseable.LicensedTo(Of StringLicense)(Licenseable.WithFeatures(Of StringLicense)(Licenseable.ExpiresAt(Of StringLicense)(Licenseable.WithMaximumRunCount(Of StringLicense)(Licenseable.WithTrialDays(Of StringLicense)(Licenseable.WithHardwareKey(Of StringLicense)(Licenseable.WithUniqueId(Of StringLicense)(Licenseable.ForAssembly(Of StringLicense)(New StringLicense(), "NortaVan, Version=2024, Culture=neutral, PublicKeyToken=null"), "", 5), machineKey), 7), 15), DateTime.Today.AddDays(7)), {New Feature("Appointments"), New Feature("Routes"), New Feature("Warehouse"), New Feature("Production")}), "Jane Doe", "info@northwind.example", "Northwind Traders", "http://www.northwind.example", Nothing),
                                          signature)

            ' The text is appended, so an existing file gains another license instead of being
            ' replaced.
            Dim value = Licenseable.ToReadableString(licenseBuilder, "ASCII")
            Dim l2 = licenseBuilder.ToLicenses()(0)
            _license = licenseBuilder.ToLicenses()(0)

            File.AppendAllText(LicenseFileName, value)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub SaveLicense(ByVal license As ILicense)
        Dim signature = CreateSignature()
        ' Signs with the same Helper.RSAKey signature and writes to the file name that
        ' ValidateLicense reads.
        Licenseable.Save(Licenseable.SignWith(license, signature), LicenseFileName)
    End Sub

    ''' <summary>
    ''' Always writes the id and type, adds the expiry only when it is set, then adds details from
    ''' the first TrialRestriction and the first HardwareRestriction; the last line has no trailing
    ''' newline.
    ''' </summary>
    Public Function GetLicenseInfo(ByVal license As ILicense) As String
        Dim sb = New StringBuilder()
        sb.AppendFormat("Id: {0}", license.Id)
        sb.AppendLine()
        sb.AppendFormat("Type: {0}", license.Type)
        sb.AppendLine()

        If license.ExpireDate.HasValue Then
            sb.AppendFormat("Expire: {0}", license.ExpireDate)
            sb.AppendLine()
        End If

        Dim trialRestriction = (From item In license.Restrictions.OfType(Of TrialRestriction)()).FirstOrDefault()

        If trialRestriction IsNot Nothing Then
            If trialRestriction.ExpireDate.HasValue Then
                sb.AppendFormat("Expire date: {0}", trialRestriction.ExpireDate)
                sb.AppendLine()
            End If

            If trialRestriction.TimeLeft.HasValue Then
                sb.AppendFormat("Trial time: {0}", trialRestriction.TimeLeft)
                sb.AppendLine()
            End If

            If Not String.IsNullOrEmpty(trialRestriction.Terms) Then
                sb.AppendFormat("Terms: {0}", trialRestriction.Terms)
                sb.AppendLine()
            End If
        End If

        Dim hardwareRestriction = (From item In license.Restrictions.OfType(Of HardwareRestriction)()).FirstOrDefault()

        If hardwareRestriction IsNot Nothing Then
            sb.AppendFormat("Hardware Key: {0}", hardwareRestriction.HardwareKey)
        End If

        Return sb.ToString()
    End Function

    Private Function CreateSignature() As RSASignature
        ' Signing and verification both use this helper, so they share one key set.
        Dim keys = Helper.RSAKey()
        Dim sig = RSASignature.FromKeys(keys)
        Return sig
    End Function
End Class
