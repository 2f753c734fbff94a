Imports DevExpress.XtraEditors.Filtering.Templates
Imports Motorola.Snapi
Imports Motorola.Snapi.EventArguments
Imports NortaVan.Core.General

''' <summary>
''' Forwards SNAPI scan data through OnDataReceived and classifies scanned barcodes.
''' </summary>
Public Class ScanHelper

    Private _lastScanned As String                      ' The last scanned value
    ' Variable for connection
    Private _scannerAttached As Boolean


    ' Method to handle connection
    Private Sub ConnectScanners()
        ' A failure on one scanner is caught inside the loop, so the remaining scanners are still
        ' configured.
        For Each scanner In BarcodeScannerManager.Instance.GetDevices()
            Try
                scanner.SetHostMode("XUA-45001-9", False, True)

                If scanner.Info.UsbHostMode <> "XUA-45001-9" Then
                    scanner.SetHostMode("XUA-45001-9", False, True)
                    ' Wait until the scanner detaches and re-attaches (ScannerAttached event will be raised)
                    While Not _scannerAttached
                        System.Threading.Thread.Sleep(3000)
                    End While
                End If

                scanner.Actions.SetAttribute(138UI, "B"c, 0)
            Catch ex As Exception
            End Try
        Next
    End Sub

    ' Handle the DataReceived event
    Private Sub Instance_DataReceived(ByVal sender As Object, ByVal e As BarcodeScanEventArgs)
        RaiseEvent OnDataReceived(sender, e)
    End Sub

    ' Handle the ScannerAttached event
    Private Sub Instance_ScannerAttached(ByVal sender As Object, ByVal e As PnpEventArgs)
        ' The flag is set before ConnectScanners runs, so a wait inside it for this attach ends at
        ' once.
        _scannerAttached = True
        ConnectScanners()
    End Sub

    ' Handle the ScannerDetached event
    Private Sub Instance_ScannerDetached(ByVal sender As Object, ByVal e As PnpEventArgs)
        ' Cleared so the next host-mode change waits for the scanner to re-attach.
        _scannerAttached = False
    End Sub


    ''' <summary>
    ''' Ελέγχει αν ο δοθείς κωδικός είναι κωδικός συστήματος.
    ''' </summary>
    ''' <param name="barcode">Ο κωδικός προς έλεγχο.</param>
    ''' <returns>True αν πρόκειται για κωδικό συστήματος, αλλιώς false.</returns>
    ''' <remarks>
    ''' Οι κωδικοί του συστήματος είναι κωδικοί που έχουν μήκος 12 ή 13 και ξεκινούν με "29".
    ''' </remarks>
    Private Shared Function IsSystemCode(ByVal barcode As String) As Boolean
        Dim value As Boolean

        ' Len returns 0 for Nothing, so a null barcode gives False. Substring is reached only for
        ' lengths 12 or 13. For example, "2912345678901" gives True.
        If (Len(barcode) = 12 Or Len(barcode) = 13) AndAlso barcode.Substring(0, 2) = "29" Then
            value = True
        Else
            value = False
        End If

        Return value
    End Function

    ''' <summary>
    ''' Ορίζει την πηγή ενός barcode.
    ''' </summary>
    ''' <param name="barcode">Ο κωδικός barcode.</param>
    ''' <returns>Η πηγή του barcode.</returns>
    ''' <remarks>
    ''' Αν ο κωδικός barcode δεν είναι κωδικός συστήματος, τότε επιστρέφεται η προεπιλεγμένη πηγή BarCodeSource.Items.
    ''' Διαφορετικά, αν ο κωδικός αρχίζει με το κατάλληλο prefix, επιστρέφεται η αντίστοιχη πηγή.
    ''' Αν δεν βρεθεί αντίστοιχη πηγή, επιστρέφεται η προεπιλεγμένη πηγή BarCodeSource.Items.
    ''' </remarks>
    ''' <exception cref="System.InvalidCastException">Σε περίπτωση αποτυχίας της μετατροπής του κωδικού barcode σε Short.</exception>
    Protected Friend Shared Function CodeSource(ByVal barcode As String) As BarCodeSource
        Dim value As Boolean = True
        Dim result As BarCodeSource = BarCodeSource.Item
        Dim code As Boolean = IsSystemCode(barcode)

        If code = False Then
            Return BarCodeSource.Item
        ElseIf code = value Then
            ' Example: "2901..." gives CShort("2901") = 2901. If BarCodeSource defines 2901, that
            ' member is returned. Otherwise result stays Items.
            If [Enum].IsDefined(GetType(BarCodeSource), CShort(barcode.Substring(0, 4))) Then
                [Enum].TryParse(Of BarCodeSource)(barcode.Substring(0, 4), result)
            End If
        End If

        Return result
    End Function

    Public Event OnDataReceived(sender As System.Object, e As BarcodeScanEventArgs)

End Class
