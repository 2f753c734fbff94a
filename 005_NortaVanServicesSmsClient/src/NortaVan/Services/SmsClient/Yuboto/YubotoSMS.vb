Namespace Global.NortaVan.Services.SmsClient.Yuboto

    ' // Response for the Get Cost API
    Public Class CostResponse
        ' /// <summary>
        ' /// Errorcode matches the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorCode As Integer

        ' /// <summary>
        ' /// Combination of response message corresponding to the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorMessage As String

        ' /// <summary>
        ' /// Channel to send the message
        ' /// </summary>
        Public Property channel As String

        ' /// <summary>
        ' /// Possible values default, plus
        ' /// </summary>
        Public Property type As String

        ' /// <summary>
        ' /// Cost information
        ' /// </summary>
        Public Property costInfo As List(Of CostInfo)
    End Class

    ''' <summary>
    ''' Each entry covers one network in CostResponse.costInfo. cost is Decimal so that summed or
    ''' compared prices keep exact decimal fractions without binary rounding.
    ''' </summary>
    Public Class CostInfo
        ' /// <summary>
        ' /// Network name
        ' /// </summary>
        Public Property networkName As String

        ' /// <summary>
        ' /// Cost of message
        ' /// </summary>
        Public Property cost As Decimal
    End Class
    ' // Response for the Get Cost API

    ' // Request for the Get Cost Details API
    Public Class CostDetailsRequest
        ' /// <summary>
        ' /// Destination country can be filled in iso2 or country code field.
        ' /// </summary>
        Public Property iso2 As String
    End Class
    ' // Request for the Get Cost Details API

    ' // Response for the Get Cost Details API 
    Public Class CostDetailsResponse
        ' /// <summary>
        ' /// Errorcode matches the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorCode As Integer

        ' /// <summary>
        ' /// Combination of response message corresponding to the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorMessage As String

        ' /// <summary>
        ' /// Channel to send the message
        ' /// </summary>
        Public Property channel As String

        ' /// <summary>
        ' /// Possible values default, plus
        ' /// </summary>
        Public Property type As String

        ' /// <summary>
        ' /// Cost Info Details
        ' /// </summary>
        Public costInfoDetails As List(Of CostInfoDetails)
    End Class

    ''' <summary>
    ''' mcc and mnc stay strings because a mobile network code such as "01" differs from "001" and
    ''' would lose its leading zeros as a number.
    ''' </summary>
    Public Class CostInfoDetails
        ' /// <summary>
        ' /// Network name
        ' /// </summary>
        Public Property networkName As String

        ' /// <summary>
        ' /// Mobile country code
        ' /// </summary>
        Public Property mcc As String

        ' /// <summary>
        ' /// Mobile network code
        ' /// </summary>
        Public Property mnc As String

        ' /// <summary>
        ' /// Cost of message
        ' /// </summary>
        Public Property cost As Decimal
    End Class
    ' // Response for the Get Cost Details API

    ' // Response for the Get Balance API
    Public Class BalanceResponse
        ' /// <summary>
        ' /// Errorcode matches the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorCode As Integer

        ' /// <summary>
        ' /// Combination of response message corresponding to the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorMessage As String

        ' /// <summary>
        ' /// Account balance
        ' /// </summary>
        Public Property balance As Decimal

        ' /// <summary>
        ' /// Account limit balance
        ' /// </summary>
        Public Property balanceLimit As Decimal

        ' /// <summary>
        ' /// Possible values default, plus
        ' /// </summary>
        Public Property type As String
    End Class
    ' // Response for the Get Balance API

    ' /// <summary>
    ' /// Request object for cancel API 
    ' /// </summary>
    Public Class CancelRequest
        ' /// <summary>
        ' /// Unique ID for sent messages.
        ' /// </summary>
        Public Property id As String
    End Class
    ' // Request for the Cancel API

    ' // Request for the Create API Key API
    Public Class CreateKeyRequest
        ' /// <summary>
        ' /// User name.
        ' /// </summary>
        Public Property username As String
    End Class
    ' // Request for the Create API Key API

    ' // Response for the Create API Key API
    Public Class CreateKeyResponse
        ' /// <summary>
        ' /// Errorcode matches the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorCode As Integer

        ' /// <summary>
        ' /// Combination of response message corresponding to the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorMessage As String

        ' /// <summary>
        ' /// User name.
        ' /// </summary>
        Public Property username As String

        ' /// <summary>
        ' /// The Api key for the user.
        ' /// </summary>
        Public Property apiKey As String

        ' /// <summary>
        ' /// Channel on which the message was sent.
        ' /// </summary>
        Public Property channel As String
    End Class
    ' // Response for the Create API Key API

    ' // Response for the Verify Pin API
    Public Class VerifyPinResponse
        ' /// <summary>
        ' /// Errorcode matches the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorCode As Integer

        ' /// <summary>
        ' /// Combination of response message corresponding to the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorMessage As String

        ' /// <summary>
        ' /// Unique ID for sent messages.
        ' /// </summary>
        Public Property id As String

        ' /// <summary>
        ' /// Pin given by the user
        ' /// </summary>
        Public Property pin As String

        ' /// <summary>
        ' /// Destination numbers
        ' /// </summary>
        Public Property phonenumber As String

        ' /// <summary>
        ' /// Verification status
        ' /// </summary>
        Public Property status As String
    End Class
    ' // Response for the Verify Pin API

    ' // Request for the Get Dlr Phonenumber API
    Public Class DlrPhonenumber
        ' /// <summary>
        ' /// Destination numbers can be filled in the MSISDN format.
        ' /// </summary>
        Public Property phonenumber As String
    End Class
    ' // Request for the Get Dlr Phonenumber API

    ' // Response for the Get Dlr Phonenumber API
    Public Class DlrPhonenumberResponse
        ' /// <summary>
        ' /// Errorcode matches the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorCode As Integer

        ' /// <summary>
        ' /// Combination of response message corresponding to the httprequest status code. Always shows the response status of the api call.
        ' /// </summary>
        Public Property ErrorMessage As String

        ' /// <summary>
        ' /// Destination numbers
        ' /// </summary>
        Public Property phonenumber As String

        ' /// <summary>
        ' /// List of dlr
        ' /// </summary>
        Public Property dlr As List(Of DlrPhonenumberChannel)
    End Class

    ' /// <summary>
    ' /// One message sent to the phone number, on one channel: its id and report.
    ' /// </summary>
    Public Class DlrPhonenumberChannel
        Inherits DlrChannel
        Public Property id As String
    End Class

End Namespace


''' <summary>
''' These are sequential codes, not bit flags, so test them by equality. A bitwise check gives
''' overlapping answers. For example, Submitted (3) HasFlag(Sent) is True because 3 And 1 is 1.
''' HasFlag(Unknown) is True for every value because Unknown is 0.
''' </summary>
<Flags>
Public Enum MsgStatus As Short
    ''' <summary>
    ''' 0 is also the default of an unset field, so a response that never filled the status
    ''' reads as Unknown.
    ''' </summary>
    Unknown = &H0
    Sent = &H1
    Pending = &H2
    Submitted = &H3
    Buffered = &H4
    Delivered = &H5
    NotDelivered = &H6
    [Error] = &H7
    Expired = &H8
    Failed = &H9
    Rejected = &HA
End Enum
''' <summary>
''' The same names carry different numbers than in MsgStatus: Delivered is 4 here and 5 there.
''' Convert between the two enums by name or by an explicit mapping, never by casting the Short.
''' </summary>
<Flags>
Public Enum MsgFinalStatus As Short
    Unknown = &H0
    NotSent = &H1
    Received = &H2
    Pending = &H3
    Delivered = &H4
    NotDelivered = &H5
    Failed = &H6
    Rejected = &H7
End Enum
''' <summary>
''' WapAlert (5) equals Simple Or Unicode, so the two cannot be told apart from the stored
''' number. The value 3 is undefined and prints as "Simple, Flash" under the Flags attribute.
''' </summary>
<Flags>
Public Enum MsgType As Short
    ''' <summary>
    ''' None (0) is the value a deserialized message gets when no type was supplied.
    ''' </summary>
    None = &H0
    Simple = &H1
    Flash = &H2
    Unicode = &H4
    WapAlert = &H5
End Enum

''' <summary>
''' Each value is 600 plus the digit in its name; for example, ERA04 is 604. The Short
''' underlying type caps any added code at 32767.
''' </summary>
<Flags>
Public Enum MessageError As Short
    ERA01 = 601
    ERA02 = 602
    ERA03 = 603
    ERA04 = 604
    ERA05 = 605
    ERA06 = 606
End Enum
