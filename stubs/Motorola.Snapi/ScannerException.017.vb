' Stand-in for the scanner library's exception when a scanner can't be attached; no scanner is had here, so nothing throws it.
Namespace Motorola.Snapi
    Public Class ScannerException
        Inherits Exception
    End Class
End Namespace
