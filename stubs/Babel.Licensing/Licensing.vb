' Stand-in for Babel.Licensing: the licence types NortaVan reads. No key is made anywhere and no licence
' is ever valid: the licence server this stands for always refuses.
Imports System.Net.Http
Imports System.Threading

Namespace Babel.Licensing

    Public Class Feature
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public Property Name As String
        Public Property ExpireDate As Date?
        Public Property Data As Byte()
    End Class

    Public Class Licensee
        Public Property Company As String
    End Class

    Public Class Product
        Public Property Version As Version
    End Class

    Public Interface IRestriction
    End Interface

    Public Interface ILicense
        ReadOnly Property Id As String
        ReadOnly Property Type As String
        ReadOnly Property LicenseKey As String
        ReadOnly Property ExpireDate As Date?
        ReadOnly Property Features As IEnumerable(Of Feature)
        ReadOnly Property Restrictions As IEnumerable(Of IRestriction)
        ReadOnly Property Licensee As Licensee
        ReadOnly Property Product As Product
    End Interface

    Public Class BabelLicenseException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class BabelMultipleLicenseException
        Inherits BabelLicenseException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class RSASignature
        Private ReadOnly _keys As String
        Private Sub New(keys As String)
            _keys = keys
        End Sub
        Public Shared Function FromKeys(keys As String) As RSASignature
            Return New RSASignature(keys)
        End Function
    End Class

    Public Class HttpSettings
        Public Property Timeout As TimeSpan
        Public Property Handler As HttpMessageHandler
    End Class

    Public Class ServiceConfiguration
        Public Property ServiceUrl As String
        Friend Http As New HttpSettings
        Public Sub UseHttp(configure As Action(Of HttpSettings))
            configure(Http)
        End Sub
    End Class

    Public Class BabelLicensingConfiguration
        Inherits ServiceConfiguration
        Public Property ServerAddress As String
        Public Property SignatureProvider As RSASignature
    End Class

    Public Class LicenseContext
    End Class

    Public MustInherit Class LicenseProvider
        Public MustOverride Function GetLicenseAsync(context As LicenseContext, type As Type) As Task(Of ILicense)
    End Class

    ''' <summary>Reads a licence file; none is ever valid here.</summary>
    Public Class BabelFileLicenseProvider
        Inherits LicenseProvider
        Public Overrides Function GetLicenseAsync(context As LicenseContext, type As Type) As Task(Of ILicense)
            ' No file is read, whatever the context, where the real provider loads and checks a
            ' licence file. The failure comes only through the returned faulted task, so callers
            ' see it when they await or get the result.
            Return Task.FromException(Of ILicense)(New BabelLicenseException("No valid license found for " & type?.FullName))
        End Function
    End Class

    Public NotInheritable Class BabelLicenseManager
        Private Shared ReadOnly Providers As New Dictionary(Of Type, LicenseProvider)
        Public Shared ReadOnly Property CurrentContext As New LicenseContext

        Public Shared Sub RegisterLicenseProvider(type As Type, provider As LicenseProvider)
            If type IsNot Nothing Then Providers(type) = provider
        End Sub

        Private Shared Function ProviderOf(type As Type) As LicenseProvider
            Dim provider As LicenseProvider = Nothing
            If type Is Nothing OrElse Not Providers.TryGetValue(type, provider) Then provider = New BabelFileLicenseProvider
            Return provider
        End Function

        Public Shared Function ValidateAsync(type As Type) As Task(Of ILicense)
            Return ProviderOf(type).GetLicenseAsync(CurrentContext, type)
        End Function

        Public Shared Function Validate(type As Type, instance As Object) As ILicense
            Try
                Return ValidateAsync(type).GetAwaiter.GetResult
            Catch ex As AggregateException
                Throw ex.InnerException
            End Try
        End Function

        Public Shared Function IsLicensed(type As Type) As Boolean
            Try
                Return Validate(type, Nothing) IsNot Nothing
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Shared Function IsValid(type As Type, instance As Object, license As ILicense) As Boolean
            Return license IsNot Nothing AndAlso IsLicensed(type)
        End Function
    End Class

    ' Error reports (BabelReporting) go to the same refusing server: they are kept, not sent.
    Public Class Report
        Public Property Name As String
        Public Property [Date] As Date
        Public ReadOnly Property Properties As New Dictionary(Of String, Object)
        Public Shared Function FromException(ex As Exception, options As ExceptionReportOptions) As Report
            ' Only the exception's type name and message are kept, and the options are ignored.
            ' None of the environment or system details that the real reports collect is gathered.
            Return New Report With {.Name = ex.GetType.Name & ": " & ex.Message}
        End Function
        ''' <summary>
        ''' Build does nothing here, whereas the real report fills in its collected content when it
        ''' is built.
        ''' </summary>
        Public Sub Build()
        End Sub
    End Class

    Public Class EnvironmentReportOptions
        Public Property CollectApplicationInformation As Boolean
        Public Property CollectEnvironmentVariables As Boolean
        Public Property CollectLoadedAssemblies As Boolean
        Public Property CollectLoadeModules As Boolean
        Public Property CollectProcessInformation As Boolean
        Public Property CollectVirtualMachineInformation As Boolean
    End Class

    Public Class SystemReportOptions
        Public Property CollectSystemInformation As Boolean
        Public Property CollectMemoryInformation As Boolean
        Public Property CollectDiskInformation As Boolean
        Public Property CollectNetworkInformation As Boolean
        Public Property CollectDisplayInformation As Boolean
        Public Property CollectOsInformation As Boolean
        Public Property CollectProcessorInformation As Boolean
    End Class

    Public Class ExceptionReportOptions
        Public Property Formatted As Boolean
        Public Property Environment As EnvironmentReportOptions
        Public Property System As SystemReportOptions
    End Class

    Public Class ReportingConfiguration
        Inherits ServiceConfiguration
        Public Property ExceptionReportOptions As ExceptionReportOptions
    End Class

    Public Class SendReportResult
        Public Property IsError As Boolean
        Public Property [Error] As String
    End Class

    Public Class BeforeSendReportEventArgs
        Inherits EventArgs
        Public Property Report As Report
    End Class

    Public Class AfterSendReportEventArgs
        Inherits EventArgs
        Public Property Report As Report
    End Class

    Public Class BabelReporting
        Public ReadOnly Property Configuration As New ReportingConfiguration
        Public Event BeforeSendReport As EventHandler(Of BeforeSendReportEventArgs)
        Public Event AfterSendReport As EventHandler(Of AfterSendReportEventArgs)

        ''' <summary>
        ''' Only BeforeSendReport is raised, and an error result comes back without any network
        ''' call. AfterSendReport is never raised, and userKey and token are ignored, where the real
        ''' client sends the report to the service.
        ''' </summary>
        Public Function SendAsync(userKey As String, report As Report, token As CancellationToken) As Task(Of SendReportResult)
            RaiseEvent BeforeSendReport(Me, New BeforeSendReportEventArgs With {.Report = report})
            Return Task.FromResult(New SendReportResult With {.IsError = True, .Error = "The report service refused the report."})
        End Function
    End Class

End Namespace

Namespace Babel.Licensing.Crypto
    Friend Module Placeholder
    End Module
End Namespace
