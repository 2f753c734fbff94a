' Declares three plain data classes with no logic: a token response using OAuth 2.0 field names, a
' sale's request fields and outcome, and a terminal lookup record. The properties carry no
' JsonPropertyName attributes, so System.Text.Json would match JSON fields by these exact names,
' case-sensitively by default.
Imports System
Imports System.Text.Json
Imports System.Text.Json.Serialization


Public Class AccessToken
    Public Property access_token As String
    ''' <summary>
    ''' Seconds of validity under OAuth 2.0. No issue time is stored here, so working out expiry
    ''' needs the time of receipt kept elsewhere.
    ''' </summary>
    Public Property expires_in As Integer
    Public Property token_type As String
    Public Property scope As String
End Class
Public Class SaleResult
    Public Property sessionId As String
    Public Property terminalId As String
    Public Property cashRegisterId As String
    ''' <summary>
    ''' Integer, so whole units only; a JSON number with a fraction fails to deserialize into it, as
    ''' it would into tipAmount.
    ''' </summary>
    Public Property amount As Integer
    Public Property currencyCode As String
    Public Property merchantReference As String
    Public Property customerTrns As String
    Public Property showReceipt As Boolean
    Public Property showTransactionResult As Boolean
    Public Property tipAmount As Integer
    Public Property success As Boolean
    Public Property eventId As Integer
    Public Property authorizationId As String
    Public Property transactionId As String
    Public Property transactionTypeId As Integer
    Public Property retrievalReferenceNumber As Long
    Public Property panEntryMode As String
    Public Property applicationLabel As String
    Public Property aid As String
    Public Property primaryAccountNumberMasked As String
    Public Property transactionDateTime As String
    Public Property abortOperation As Boolean
    Public Property abortAckTime As String
    Public Property abortSuccess As String
    Public Property loyaltyInfo As String
    Public Property verificationMethod As String
    Public Property tid As String
    Public Property shortOrderCode As String
    Public Property installments As Integer
    Public Property message As String
    Public Property preauth As Boolean
    ''' <summary>
    ''' Integer, unlike the Long retrievalReferenceNumber, so a JSON value beyond Int32 range fails
    ''' to deserialize here.
    ''' </summary>
    Public Property referenceNumber As Integer
    Public Property orderCode As String
    Public Property aadeTransactionId As String
    Public Property dccDetails As String
End Class
Public Class searchResult
    Public Property terminalId As String
    Public Property statusId As Integer
    Public Property sourceCode As String
    Public Property virtualTerminalId As String
End Class
