Imports System.Text.Json.Serialization
''' <summary>
''' Property names are written to JSON exactly as declared, so their casing must match the
''' service's field names. The Integer and Boolean fields here have no ignore condition, so
''' optional ones are still sent as 0 or false when left unset.
''' </summary>
Public Class Sale
    ''' <summary>
    ''' A unique ID of a session to create Checkout orders
    ''' </summary>
    ''' <returns></returns>
    Property sessionId As String
    ''' <summary>
    ''' GUID of the terminal
    ''' </summary>
    ''' <returns></returns>
    Property terminalId As String
    ''' <summary>
    ''' Optional cash register id (GUID without hyphens) of the  for the transaction.
    ''' </summary>
    ''' <returns></returns>
    Property cashRegisterId As String
    ''' <summary>
    ''' The amount to be charged
    ''' </summary>
    ''' <returns></returns>
    Property amount As Integer
    ''' <summary>
    ''' The currency to be charged in, the default value is °2 for EUR
    ''' </summary>
    ''' <returns></returns>
    Property currencyCode As String
    ''' <summary>
    ''' Maximum 50 characters and can contain Latin characters, digits and spaces
    ''' </summary>
    ''' <returns></returns>
    Property merchantReference As String
    ''' <summary>
    ''' Maximum 24 characters and can contain Latin characters, digits and spaces
    ''' </summary>
    ''' <returns></returns>
    Property customerTrns As String
    ''' <summary>
    ''' Value Optional. Pre-authorization flag. When true, an authorization is only initiated without triggering a financial transaction.
    ''' </summary>
    ''' <returns></returns>
    Property preauth As Boolean
    ''' <summary>
    ''' Optional maximum number of instalments
    ''' </summary>
    ''' <returns></returns>
    Property maxInstalments As Integer
    ''' <summary>
    ''' Value Optional. Amount denoting a tip. The true total amount will now be the original amount + the tip amount. The amount field will have a value equal to the sum of the original amount and the tip amount. The tipAmount field will have the value of the tip.
    ''' </summary>
    ''' <returns></returns>
    Property tipAmount As Integer
    ''' <summary>
    ''' Value Optional - default to false. When true, the transaction result will be shown on the device.
    ''' </summary>
    ''' <returns></returns>
    Property showTransactionResult As Boolean
    ''' <summary>
    ''' Value Optional - default to false. When true, the receipt will be shown on the device.
    ''' </summary>
    ''' <returns></returns>
    Property showReceipt As Boolean
    ''' <summary>
    ''' Value Optional. The Internal Provider Id that the client wants to pass in order to create a provider per row in the DB.Column name is: AADEProviderSignature.ProviderId
    ''' </summary>
    ''' <returns></returns>
    Property aadeProviderId As Integer
    ''' <summary>
    ''' Value Optional. The Provider Data Signature that the client wants to pass in order to create a provider per row in the DB.Column name is: AADEProviderSignature.Data
    ''' </summary>
    ''' <returns></returns>
    Property aadeProviderSignatureData As String
    ''' <summary>
    ''' Value Optional. If the client provides the aadeProviderSignatureData the first time, we store it in our DB. In all subsequent calls, if the client inquires with the same provider signature data, no input is required and the same signature is returned. If you have an existing provider signature or newly updated one, pass that one.
    ''' </summary>
    ''' <returns></returns>
    Property aadeProviderSignature As String
    ''' <summary>
    ''' Value Optional. Is a boolean which informs the integrator if this payment is affiliated with the above transaction for pre-loading purposes. Preload purchases have a shorter validity period
    ''' </summary>
    ''' <returns></returns>
    Property aadePreloaded As Boolean
    ''' <summary>
    ''' Value Optional. Duration of validity of the purchase in MONTHS
    ''' </summary>
    ''' <returns></returns>
    Property aadePreloadedDuration As Integer
    ''' <summary>
    ''' Customer account information to be optionally provided.
    ''' </summary>
    ''' <returns></returns>
    Property customer As customer
End Class
''' <summary>
''' Customer account information sent with a sale.
''' </summary>
Public Class customer
    Property fullName As String
    Property phone As String
    Property countryCode As String
    Property requestLang As String
End Class
''' <summary>
''' Filter body for a search request.
''' </summary>
Public Class search
    ''' <summary>
    ''' Always serialized, so an unset filter sends 0.
    ''' </summary>
    Public Property statusId As Integer
    ''' <summary>
    ''' Omitted only when Nothing. An empty string is still written.
    ''' </summary>
    <JsonIgnore(Condition:=JsonIgnoreCondition.WhenWritingDefault)>
    Public Property sourceCode As String
End Class
''' <summary>
''' Body for a token request.
''' </summary>
Public Class token
    ''' <summary>
    ''' The JSON serializer does not read this attribute, so grant_type stays Nothing until it
    ''' is assigned.
    ''' </summary>
    <System.ComponentModel.DefaultValue("client_credentials")>
    Public Property grant_type As String
End Class
