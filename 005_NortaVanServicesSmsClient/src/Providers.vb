Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Controler

Public Module Providers

    ''' <summary>
    ''' The base address of a local replacement of the providers, as "http://localhost:8090/sms", from the
    ''' NORTAVAN_SMS_SERVER environment variable or appSettings key. Empty keeps the providers' own addresses.
    ''' </summary>
    Public Property Server As String = If(Environment.GetEnvironmentVariable("NORTAVAN_SMS_SERVER"), System.Configuration.ConfigurationManager.AppSettings("NORTAVAN_SMS_SERVER"))

    ''' <summary>
    ''' An unknown provider gives an empty string rather than Nothing, so callers never receive a
    ''' null address.
    ''' </summary>
    Public ReadOnly Property Address(Provider As SmsProvider) As String
        Get
            Dim ProviderAddr As String = Nothing

            Select Case Provider
                Case SmsProvider.Waffi
                    ' Waffi and Omni go to the same host but use different paths and API styles.
                    ProviderAddr = "http://services.yuboto.com/sms/api/smsc.asp"
                Case SmsProvider.SmsCanal
                    ProviderAddr = "http://messaging.smscanal.com/sms/sendsms.jsp"
                Case SmsProvider.Smart
                    ProviderAddr = "http://www.yoursms.gr/api/accept.php"
                Case SmsProvider.SmsApi
                    ProviderAddr = "https://api.smsapi.com/sms.do"
                Case SmsProvider.Omni
                    ProviderAddr = "https://services.yuboto.com/omni/v1"
                Case Else
                    ProviderAddr = ""
            End Select
            ' A local replacement of the providers (Server) keeps each provider apart by its host name.
            If Not String.IsNullOrEmpty(Server) AndAlso ProviderAddr <> "" Then ProviderAddr = Server.TrimEnd("/"c) & "/" & New Uri(ProviderAddr).Host & New Uri(ProviderAddr).AbsolutePath
            Return ProviderAddr

        End Get
    End Property

End Module
