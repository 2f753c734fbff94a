' Stand-in for Babel.Licensing.Service: the licensing service client. The server it stands for always
' refuses: activation fails, a licence is never granted, nothing is kept.
Imports Babel.Licensing

Namespace Babel.Licensing.Service

    Public Enum LicensingMode
        File = 0
        Online = 1
        Floating = 2
        Key = 3
        TryOut = 4
    End Enum

    Public Enum ServiceErrorCode
        None = 0
        LicenseNotFound = 401
    End Enum

    Public Class ServiceException
        Inherits Exception
        Public Sub New(code As ServiceErrorCode, message As String)
            MyBase.New(message)
            ErrorCode = code
        End Sub
        Public ReadOnly Property ErrorCode As ServiceErrorCode
    End Class

    Public Class ActivateLicenseResult
        Public Property License As ILicense
    End Class
    Public Class DeactivateLicenseResult
    End Class
    Public Class ReleaseFloatingLicenseResult
    End Class
    Public Class HeartbeatResult
        Public Property [Error] As Exception
    End Class

    Public Class LicenseActivatedEventArgs : Inherits EventArgs : End Class
    Public Class BeforeSendRequestEventArgs : Inherits EventArgs : End Class
    Public Class HeartbeatCompletedEventArgs
        Inherits EventArgs
        Public Property Result As HeartbeatResult
    End Class
    Public Class LicenseActivationErrorEventArgs
        Inherits EventArgs
        Public Property [Error] As Exception
    End Class
    Public Class LicenseDeactivatedEventArgs : Inherits EventArgs : End Class
    Public Class LicenseDeactivationErrorEventArgs : Inherits EventArgs : End Class
    Public Class LicenseReleasedEventArgs : Inherits EventArgs : End Class
    Public Class LicenseReleaseErrorEventArgs : Inherits EventArgs : End Class
    Public Class LicenseRequestedEventArgs : Inherits EventArgs : End Class
    Public Class LicenseRequestErrorEventArgs : Inherits EventArgs : End Class
    Public Class LicenseValidatedEventArgs : Inherits EventArgs : End Class
    Public Class LicenseValidationErrorEventArgs : Inherits EventArgs : End Class

    Public Class BabelLicensing
        Public Sub New(configuration As BabelLicensingConfiguration)
            Me.Configuration = configuration
        End Sub

        Public ReadOnly Property Configuration As BabelLicensingConfiguration

        Public Event LicenseActivated As EventHandler(Of LicenseActivatedEventArgs)
        Public Event BeforeSendRequest As EventHandler(Of BeforeSendRequestEventArgs)
        Public Event HeartbeatCompleted As EventHandler(Of HeartbeatCompletedEventArgs)
        Public Event LicenseActivationError As EventHandler(Of LicenseActivationErrorEventArgs)
        Public Event LicenseDeactivated As EventHandler(Of LicenseDeactivatedEventArgs)
        Public Event LicenseDeactivationError As EventHandler(Of LicenseDeactivationErrorEventArgs)
        Public Event LicenseReleased As EventHandler(Of LicenseReleasedEventArgs)
        Public Event LicenseReleaseError As EventHandler(Of LicenseReleaseErrorEventArgs)
        Public Event LicenseRequested As EventHandler(Of LicenseRequestedEventArgs)
        Public Event LicenseRequestError As EventHandler(Of LicenseRequestErrorEventArgs)
        Public Event LicenseValidated As EventHandler(Of LicenseValidatedEventArgs)
        Public Event LicenseValidationError As EventHandler(Of LicenseValidationErrorEventArgs)

        Private Function Refuse(Of T)(key As String) As Task(Of T)
            Return Task.FromException(Of T)(New ServiceException(ServiceErrorCode.LicenseNotFound, "The license key " & key & " was refused by the licensing service."))
        End Function

        Public Function ActivateLicenseAsync(key As String, type As Type) As Task(Of ActivateLicenseResult)
            RaiseEvent BeforeSendRequest(Me, New BeforeSendRequestEventArgs)
            Dim refused = Refuse(Of ActivateLicenseResult)(key)
            ' The error event gets the ServiceException taken from the already faulted task.
            ' LicenseActivated is never raised and no request is sent, where the real client sends
            ' the key to the licensing server.
            RaiseEvent LicenseActivationError(Me, New LicenseActivationErrorEventArgs With {.Error = refused.Exception.InnerException})
            Return refused
        End Function

        Public Function DeactivateLicenseAsync(key As String) As Task(Of DeactivateLicenseResult)
            ' Deactivation and release raise no events and reach no server. They fail at once with
            ' the same LicenseNotFound error.
            Return Refuse(Of DeactivateLicenseResult)(key)
        End Function

        Public Function ReleaseFloatingLicenseAsync(key As String) As Task(Of ReleaseFloatingLicenseResult)
            Return Refuse(Of ReleaseFloatingLicenseResult)(key)
        End Function
    End Class

    Public Class LicenseStore
        ''' <summary>
        ''' Delete does nothing, so no stored licence is removed.
        ''' </summary>
        Public Sub Delete()
        End Sub
    End Class

    ''' <summary>Asks the licensing service for the licence; the service never grants one.</summary>
    Public Class BabelServiceLicenseProvider
        Inherits LicenseProvider

        Private ReadOnly _service As BabelLicensing
        Private ReadOnly _store As New LicenseStore

        Public Sub New(service As BabelLicensing)
            _service = service
        End Sub

        Public Property UserKey As String
        Public Property LicenseRefreshInterval As TimeSpan
        Public Property FailTolerance As Integer
        Public Property DeleteLicenseWhenRevoked As Boolean
        Public Property ThrowExceptionWhenServiceUnavailable As Boolean

        Protected Function GetServiceStore() As LicenseStore
            Return _store
        End Function

        Public Overrides Function GetLicenseAsync(context As LicenseContext, type As Type) As Task(Of ILicense)
            ' UserKey, the refresh and tolerance settings and the service are all ignored. The
            ' failure is a BabelLicenseException, not the ServiceException that the client methods
            ' give.
            Return Task.FromException(Of ILicense)(New BabelLicenseException("The application is not licensed."))
        End Function
    End Class

End Namespace
