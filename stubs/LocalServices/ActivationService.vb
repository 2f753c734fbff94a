' Stand-in for the Activation SOAP service, a licence server: it refuses every request.
Public Class ActivationService
    Inherits LocalService

    Public Overrides ReadOnly Property Prefix As String = "/Support/activation.asmx"

    Public Overrides Sub Handle(context As HttpListenerContext, path As String)
        ReplySoapFault(context, "Refused: this server grants no activation, registration or licence")
    End Sub

End Class
