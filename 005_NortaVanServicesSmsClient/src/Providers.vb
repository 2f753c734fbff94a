Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Controler

Public Module Providers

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
            Return ProviderAddr

        End Get
    End Property

End Module
