''' <summary>
''' Layout only; every key and the display have TabStop off.
''' </summary>
Public Class DialPad
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub
End Class
