' Stand-in for the Support SOAP service: keeps every error log it is sent.
Imports System.Collections.Concurrent

Public Class SupportService
    Inherits LocalService

    Public Class ErrorEntry
        Public Property Id As String
        Public Property Received As Date
        Public Property Version As String
        Public Property MachineID As String
        Public Property Message As String
        Public Property InnerException As String
        Public Property StackTrace As String
    End Class

    ''' <summary>
    ''' The error logs received, in the order they came.
    ''' </summary>
    Public Shared ReadOnly Errors As New ConcurrentQueue(Of ErrorEntry)

    Public Overrides ReadOnly Property Prefix As String = "/Support/support.asmx"

    Public Overrides Sub Handle(context As HttpListenerContext, path As String)
        Dim operation = SoapOperation(context)
        If operation.Name.LocalName <> "ErrorLog" Then
            ReplySoapFault(context, "Unknown operation " & operation.Name.LocalName)
            Return
        End If
        Dim value = Function(name As String) CStr(operation.Element(operation.Name.Namespace + name))
        Dim entry As New ErrorEntry With {.Id = Guid.NewGuid().ToString(), .Received = Date.Now, .Version = value("Version"), .MachineID = value("MachineID"),
                                          .Message = value("Message"), .InnerException = value("InnerException"), .StackTrace = value("StackTrace")}
        Errors.Enqueue(entry)
        ReplySoap(context, New XElement(operation.Name.Namespace + "ErrorLogResponse", New XElement(operation.Name.Namespace + "ErrorLogResult", entry.Id)))
    End Sub

End Class
