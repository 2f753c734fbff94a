' Stand-in for the Motorola.Snapi barcode-scanner library (a device, not to be had): no scanner is ever attached.
Namespace Motorola.Snapi.Constants.Enums
    Public Enum BarcodeType
        UNKNOWN
        CODE128
        EAN13
        QRCODE
    End Enum
End Namespace

Namespace Motorola.Snapi.EventArguments
    Public Class BarcodeScanEventArgs
        Inherits EventArgs
        Public Sub New(barcodeType As Constants.Enums.BarcodeType, data As String)
            Me.BarcodeType = barcodeType
            Me.Data = data
        End Sub
        Public ReadOnly Property BarcodeType As Constants.Enums.BarcodeType
        Public ReadOnly Property Data As String
    End Class

    Public Class PnpEventArgs
        Inherits EventArgs
    End Class
End Namespace

Namespace Motorola.Snapi

    Public Class ScannerInfo
        Public Property UsbHostMode As String
    End Class

    Public Class ScannerActions
        Public Sub SetAttribute(id As UInteger, type As Char, value As Object)
        End Sub
    End Class

    Public Interface IMotorolaBarcodeScanner
        ReadOnly Property Info As ScannerInfo
        ReadOnly Property Actions As ScannerActions
        Sub SetHostMode(mode As String, silent As Boolean, permanent As Boolean)
    End Interface

    Public Class BarcodeScannerManager
        Public Shared ReadOnly Property Instance As New BarcodeScannerManager

        ''' <summary>
        ''' These three events are declared but never raised in this stub, so their handlers never
        ''' run, unlike the library, which raises them when a scanner sends data or is plugged in or
        ''' out.
        ''' </summary>
        Public Event DataReceived As EventHandler(Of EventArguments.BarcodeScanEventArgs)
        Public Event ScannerAttached As EventHandler(Of EventArguments.PnpEventArgs)
        Public Event ScannerDetached As EventHandler(Of EventArguments.PnpEventArgs)

        ''' No scanner is attached on this machine.
        Public Function GetDevices() As List(Of IMotorolaBarcodeScanner)
            Return New List(Of IMotorolaBarcodeScanner)
        End Function
    End Class

End Namespace
