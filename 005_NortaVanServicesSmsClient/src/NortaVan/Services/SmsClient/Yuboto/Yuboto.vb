' Property-only classes shaped as the bodies of a messaging API. SendRequest names phone numbers
' and optional SMS and Viber content, and SendResponse returns a status per entry. DlrRequest asks
' for a delivery report by id, and DlrResponse answers with per-channel results. CostRequest asks
' for the cost of a number and channel. With no logic, each class's property names, types and
' nullability are its whole contract.
Namespace Global.NortaVan.Services.SmsClient.Yuboto

    Public Class SendRequest
        Public Property phonenumbers As String()
        ''' <summary>
        ''' Nullable, so a send with no scheduled date or time can leave both as Nothing.
        ''' </summary>
        Public Property dateinToSend As Integer?
        Public Property timeinToSend As Integer?
        Public Property dlr As Boolean
        Public Property callbackUrl As String
        Public Property option1 As String
        Public Property option2 As String
        ''' <summary>
        ''' Each channel is a separate reference property, so a request can carry SMS content, Viber
        ''' content or both.
        ''' </summary>
        Public Property sms As SmsObj
        Public Property viber As ViberObj
    End Class

    Public Class SmsObj
        Public Property sender As String
        Public Property text As String
        Public Property validity As Integer
        Public Property typesms As String
        Public Property longsms As Boolean
        Public Property priority As Integer
        ''' <summary>
        ''' The same TwoFaObj type serves both the SMS and the Viber content.
        ''' </summary>
        Public Property TwoFa As TwoFaObj
    End Class

    Public Class ViberObj
        Public Property sender As String
        Public Property text As String
        Public Property validity As Integer
        Public Property expiryText As String
        Public Property buttonCaption As String
        Public Property buttonAction As String
        Public Property image As String
        Public Property priority As Integer
        Public Property TwoFa As TwoFaObj
    End Class

    Public Class TwoFaObj
        Public Property pinLength As Integer
        Public Property pinType As String
        Public Property isCaseSensitive As Boolean
        Public Property expiration As Integer
    End Class

    Public Class SendResponse
        Public Property ErrorCode As Integer
        Public Property ErrorMessage As String
        ''' <summary>
        ''' Holds one MessageStatus per returned entry, each with its own id, channel, phone number
        ''' and status.
        ''' </summary>
        Public Property Message As List(Of MessageStatus)
    End Class


    Public Class MessageStatus
        Public Property id As String
        Public Property channel As String
        Public Property phonenumber As String
        Public Property status As String
    End Class


    Public Class DlrRequest
        Public Property id As String
    End Class

    Public Class DlrResponse
        Public Property ErrorCode As Integer
        Public Property ErrorMessage As String
        Public Property id As String
        Public Property phonenumber As String
        Public Property option1 As String
        Public Property option2 As String
        ''' <summary>
        ''' Holds one DlrChannel per channel entry, each with its own status, cost and dates.
        ''' </summary>
        Public Property dlr As List(Of DlrChannel)
    End Class


    Public Class DlrChannel
        Public Property channel As String
        Public Property priority As Integer
        Public Property status As String
        ''' <summary>
        ''' Decimal keeps the cost exact rather than binary floating point.
        ''' </summary>
        Public Property cost As Decimal
        Public Property sender As String
        Public Property text As String
        ''' <summary>
        ''' Nullable, so an entry with no submit or report date stays Nothing instead of a default
        ''' date.
        ''' </summary>
        Public Property submitDate As Date?
        Public Property dlrDate As Date?
    End Class



    Public Class CostRequest
        Public Property iso2 As String
        Public Property phonenumber As String
        Public Property channel As String
    End Class

End Namespace
