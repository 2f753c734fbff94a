' Wraps Babel Licensing to activate, fetch, cache and check the application's license against a
' remote service. A configuration built once in the module constructor feeds a lazily created
' BabelLicensing client. That client feeds a lazily created provider, which is registered with
' BabelLicenseManager under the entry assembly's frmMain type. The License property pulls the
' license through GetLicense on first use and caches it, and IsFeatureLicensed and Type read from
' that cache. Activate tries the configured servers in order, while Validate relies on the
' provider having been registered already.
Imports System.Net.Http
Imports System.Reflection
Imports Babel.Licensing
Imports Babel.Licensing.Service
Imports NortaVan.Utils.Params

Public Module LicenseHelper
    ''' <summary>
    ''' Adds DeleteLicense, which removes the license held in the provider's service store.
    ''' </summary>
    Public Class MyBabelServiceLicenseProvider
        Inherits BabelServiceLicenseProvider

        Public Sub New(service As BabelLicensing)
            MyBase.New(service)
        End Sub

        Public Sub DeleteLicense()
            Dim store = Me.GetServiceStore
            store.Delete()

        End Sub
    End Class

    Private _license As ILicense

    ''' <summary>
    ''' GetLicense sets this to True after a failed fetch; while it is True, the License property
    ''' stops calling the service until ResetLicense clears it.
    ''' </summary>
    Private LicenseRequested As Boolean = False

    ''' <summary>
    ''' Holds the last BabelLicenseException caught by GetLicense; Activate and ResetLicense clear
    ''' it.
    ''' </summary>
    Public LicenseException As BabelLicenseException
    ''' <summary>
    ''' Service error codes for which Activate rethrows at once instead of moving on to the next
    ''' server.
    ''' </summary>
    ReadOnly Errors As List(Of ServiceErrorCode) =
        New List(Of ServiceErrorCode) From {CType(400, ServiceErrorCode), CType(527, ServiceErrorCode), CType(526, ServiceErrorCode) _
            , CType(528, ServiceErrorCode), CType(529, ServiceErrorCode), CType(525, ServiceErrorCode) _
        , CType(500, ServiceErrorCode), CType(102, ServiceErrorCode), CType(401, ServiceErrorCode), CType(503, ServiceErrorCode) _
        , CType(0, ServiceErrorCode)
        }


    Private WithEvents _client As BabelLicensing
    ReadOnly config As BabelLicensingConfiguration


    ''' <summary>
    ''' Module constructor, run before any module member is first used; the service URL and the
    ''' server address both start at the first activation server, and the signature provider is
    ''' built from Helper.RSAKey.
    ''' </summary>
    Sub New()

        config = New Babel.Licensing.BabelLicensingConfiguration With {.ServiceUrl = Helper.ActivationServer(0).ToString, .SignatureProvider = Babel.Licensing.RSASignature.FromKeys(Helper.RSAKey()), .ServerAddress = Helper.ActivationServer(0).ToString}

    End Sub

    ReadOnly Property Mode As LicensingMode
        Get
            Return CType(1, LicensingMode)
        End Get
    End Property

    ReadOnly Property Key As String
        Get
            ' Reading Key creates the provider, and with it the client, if they do not exist yet.
            If Not Object.Equals(provider.UserKey, Nothing) Then
                Return provider.UserKey
            End If
            Return Nothing
        End Get

    End Property
    ReadOnly Property License As ILicense
        Get
            ' Fetches only when nothing is cached and no failed fetch is pending; blocking on
            ' Result makes the first read synchronous.
            If Object.Equals(_license, Nothing) AndAlso Not LicenseRequested Then

                Try
                    _license = GetLicense().Result

                Catch ex As Exception
                    Throw ex

                End Try

            End If
            Return _license

        End Get
    End Property
    ''' <summary>
    ''' Clears the cached license, the stored exception and the failure flag so the next License
    ''' read contacts the service again; always returns True.
    ''' </summary>
    Function ResetLicense() As Boolean
        _license = Nothing
        LicenseException = Nothing
        LicenseRequested = False
        Return True
    End Function
    ''' <summary>
    ''' For an entry assembly named App this yields App.lic.
    ''' </summary>
    ReadOnly Property LicenseFileName As String
        Get
            Return asm.GetName.Name + ".lic"
        End Get
    End Property

    Private ReadOnly Property asm As Reflection.Assembly
        Get
            Return Assembly.GetEntryAssembly()
        End Get
    End Property
    ReadOnly Property MainType As Type
        Get
            ' Returns Nothing when the entry assembly has no type named frmMain; the provider is
            ' registered and licenses are requested under this type.
            Return asm.GetTypes.Where(Function(x) x.Name = "frmMain").FirstOrDefault


        End Get
    End Property


    ReadOnly Property client As BabelLicensing
        Get
            ' The client is created once, so the handlers below are attached a single time.
            If Object.Equals(_client, Nothing) Then
                _client = New BabelLicensing(config)
                ' Requests time out after three seconds, and a server certificate is accepted only
                ' when validation reports no SSL policy errors.
                config.UseHttp(Sub(http)
                                   http.Timeout = TimeSpan.FromSeconds(3)
                                   http.Handler = New HttpClientHandler() With {.ServerCertificateCustomValidationCallback = Function(message As HttpRequestMessage, cert As Security.Cryptography.X509Certificates.X509Certificate2, chain As Security.Cryptography.X509Certificates.X509Chain, sslErrors As System.Net.Security.SslPolicyErrors)
                                                                                                                                  Return sslErrors = System.Net.Security.SslPolicyErrors.None
                                                                                                                              End Function}
                               End Sub
                )

                AddHandler _client.LicenseActivated, AddressOf _client_LicenseActivated
                AddHandler _client.BeforeSendRequest, AddressOf _client_BeforeSendRequest
                AddHandler _client.HeartbeatCompleted, AddressOf _client_HeartbeatCompleted
                AddHandler _client.LicenseActivationError, AddressOf _client_LicenseActivationError
                AddHandler _client.LicenseDeactivated, AddressOf _client_LicenseDeactivated
                AddHandler _client.LicenseDeactivationError, AddressOf _client_LicenseDeactivationError
                AddHandler _client.LicenseReleased, AddressOf _client_LicenseReleased
                AddHandler _client.LicenseReleaseError, AddressOf _client_LicenseReleaseError
                AddHandler _client.LicenseRequested, AddressOf _client_LicenseRequested
                AddHandler _client.LicenseRequestError, AddressOf _client_LicenseRequestError
                AddHandler _client.LicenseValidated, AddressOf _client_LicenseValidated
                AddHandler _client.LicenseValidationError, AddressOf _client_LicenseValidationError
            End If

            Return _client
        End Get

    End Property

    Private _provider As MyBabelServiceLicenseProvider

    ReadOnly Property provider As MyBabelServiceLicenseProvider
        Get
            If Object.Equals(_provider, Nothing) Then
                ' Built on first access around the shared client, with a 90-day refresh interval,
                ' a fail tolerance of 3, deletion of revoked licenses, and exceptions when the
                ' service is unavailable.
                _provider = New MyBabelServiceLicenseProvider(client) With {.LicenseRefreshInterval = TimeSpan.FromDays(90), .FailTolerance = 3, .DeleteLicenseWhenRevoked = True, .ThrowExceptionWhenServiceUnavailable = True}


                ' Registration ties the provider to MainType, which Validate depends on; it
                ' happens only when the provider is first created.
                BabelLicenseManager.RegisterLicenseProvider(MainType, _provider)

            End If
            Return _provider
        End Get
    End Property

    Private Sub _client_LicenseActivated(sender As Object, e As LicenseActivatedEventArgs)
    End Sub

    Private Sub _client_BeforeSendRequest(sender As Object, e As BeforeSendRequestEventArgs)
        Debug.WriteLine(e)
    End Sub

    Private Sub _client_HeartbeatCompleted(sender As Object, e As HeartbeatCompletedEventArgs)
        ' Any error reported by a heartbeat is rethrown from the event handler.
        If Not Object.Equals(e.Result.Error, Nothing) Then
            Throw e.Result.Error
        End If
    End Sub

    Private Sub _client_LicenseActivationError(sender As Object, e As LicenseActivationErrorEventArgs)

    End Sub

    Private Sub _client_LicenseDeactivated(sender As Object, e As LicenseDeactivatedEventArgs)

    End Sub

    Private Sub _client_LicenseDeactivationError(sender As Object, e As LicenseDeactivationErrorEventArgs)

    End Sub

    Private Sub _client_LicenseReleased(sender As Object, e As LicenseReleasedEventArgs)

    End Sub

    Private Sub _client_LicenseReleaseError(sender As Object, e As LicenseReleaseErrorEventArgs)

    End Sub

    Private Sub _client_LicenseRequested(sender As Object, e As LicenseRequestedEventArgs)

    End Sub

    Private Sub _client_LicenseRequestError(sender As Object, e As LicenseRequestErrorEventArgs)
        ' Only writes a debug message; the failure is not stored in LicenseException.
        Debug.WriteLine("Παρουσιάστηκε σφάλμα κατά την ενεργοποίηση της άδειας χρήσης")
    End Sub

    Private Sub _client_LicenseValidated(sender As Object, e As LicenseValidatedEventArgs)

    End Sub

    Private Sub _client_LicenseValidationError(sender As Object, e As LicenseValidationErrorEventArgs)
        Try


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Reading License here may trigger the first blocking fetch; with no license, every feature
    ''' counts as unlicensed.
    ''' </summary>
    Function IsFeatureLicensed(Feature As String) As Boolean

        Dim val As Boolean = False
        If Not Object.Equals(License, Nothing) Then
            Dim fet = License.Features.Where(Function(x) x.Name = Feature).ToList
            If fet.Count = 0 Then
                val = False
            Else
                ' Only the first feature with a matching name is considered.
                Dim lc = fet.FirstOrDefault
                If lc.ExpireDate.HasValue Then
                    ' The expiry day itself still counts as licensed: an ExpireDate equal to today
                    ' gives True, and one from yesterday gives False.
                    val = (lc.ExpireDate.Value >= Date.Today)
                Else
                    val = True
                End If
            End If


        End If
        Return val
    End Function

    ReadOnly Property Type As LicenseType
        Get
            ' Reads the cached field rather than License, so it returns Unknown until a license
            ' has been fetched and never starts a fetch itself.
            If Not Object.Equals(_license, Nothing) Then

                Select Case _license.Type
                    ' Any name other than these six falls to Unknown.
                    Case "StartUp"
                        Return NortaVan.Core.Licensing.LicenseType.StartUp
                    Case "Basic"
                        Return NortaVan.Core.Licensing.LicenseType.Basic
                    Case "Advance"
                        Return NortaVan.Core.Licensing.LicenseType.Advance
                    Case "Ultimate"
                        Return NortaVan.Core.Licensing.LicenseType.Ultimate
                    Case "Full"
                        Return NortaVan.Core.Licensing.LicenseType.Full
                    Case "Custom"
                        Return NortaVan.Core.Licensing.LicenseType.Custom
                    Case Else
                        Return LicenseType.Unknown
                End Select
            Else
                Return LicenseType.Unknown
            End If
        End Get
    End Property

    Public Async Function Activate(Key As String) As Task(Of Babel.Licensing.ILicense)
        Dim result As ILicense = Nothing
        LicenseException = Nothing
        ' Only failures on the first server let the loop continue. With servers A, B and C, a
        ' timeout on A moves on to B, but B either succeeds or throws, so C is never tried. Listed
        ' ServiceException codes throw even on A. An empty Servers list returns Nothing.
        For Each ser In Helper.Servers

            ' IndexOf gives the position of the first equal entry, which both picks the activation
            ' server URL and decides whether a failure is thrown.
            Dim i = Helper.Servers.IndexOf(ser)
            Try

                ' The URL change remains on the shared client after Activate returns.
                client.Configuration.ServiceUrl = Helper.ActivationServer(i).ToString
                ' The license is requested under MainType, the same type the provider is
                ' registered with.
                Dim lic = Await client.ActivateLicenseAsync(Key, MainType)
                result = lic.License

                Exit For
            Catch ex As ServiceException
                Debug.WriteLine("Activate " & ex.ToString)
                If Errors.Contains(ex.ErrorCode) Then
                    Throw ex
                Else
                    If i <> 0 Then
                        Throw ex
                    End If
                End If
            Catch ex As TaskCanceledException
                Debug.WriteLine("Activate3 " & ex.ToString)
                If i <> 0 Then
                    Throw ex
                End If
            Catch ex As Exception
                If i <> 0 Then
                    Throw ex
                End If
            End Try
        Next

        Return result
    End Function

    Public Async Function GetLicense() As Task(Of Babel.Licensing.ILicense)
        Dim result As ILicense = Nothing
        Try
            ' Clearing the flag first means a successful call leaves it False, while either
            ' failure branch sets it so the License property stops retrying.
            LicenseRequested = False
            ' Reading provider here creates and registers it if needed.
            result = Await provider.GetLicenseAsync(Babel.Licensing.BabelLicenseManager.CurrentContext, MainType)


        Catch ex As BabelLicenseException

            LicenseRequested = True
            ' Only this exception type is kept for callers; other exceptions are swallowed with
            ' just the flag set.
            LicenseException = ex

            Return Nothing
        Catch ex As Exception

            LicenseRequested = True

            Return Nothing

        End Try


        Return result
    End Function

    Public Async Function Validate() As Task(Of Babel.Licensing.ILicense)
        ' Validation goes through the license manager by type, so it depends on the provider
        ' property having registered a provider for MainType first.
        Return Await Babel.Licensing.BabelLicenseManager.ValidateAsync(MainType)
    End Function

End Module
