Imports DevExpress.XtraReports.UI
Imports NortaVan.Core.General

''' <summary>
''' Prints a document through the report layout file of its type, on the workstation's document
''' printer. Each call prints one copy; the copy's name reaches the layout as the hidden CopyValue
''' parameter.
''' </summary>
Public Class InvoicePrintHelper

    ''' <summary>
    ''' Loads the layout file into the report when the file exists; otherwise the report keeps the
    ''' layout it has.
    ''' </summary>
    Public Shared Sub CheckAndLoadReportFile(Report As XtraReport, File As IO.FileInfo)
        If File.Exists Then Report.LoadLayout(File.FullName)
    End Sub

    ''' <summary>
    ''' A missing layout file throws FileNotFoundException, so nothing is printed without a layout.
    ''' </summary>
    Public Shared Sub Print(File As IO.FileInfo, Document As Object, Optional Copy As DocumentCopies = DocumentCopies.Prototype)
        If Not File.Exists Then Throw New IO.FileNotFoundException("Δεν βρέθηκε το αρχείο εκτύπωσης", File.FullName)
        Using Report As New XtraReport
            CheckAndLoadReportFile(Report, File)
            Report.DataSource = New List(Of Object) From {Document}
            Report.PrinterName = UiHelper.DeviceSettings.DocumentPrinter
            If Object.Equals(Report.Parameters("CopyValue"), Nothing) Then
                Report.Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter With {.Name = "CopyValue", .Type = GetType(String), .Visible = False})
            End If
            Report.Parameters("CopyValue").Value = Copy.ToString
            Report.ShowPrintStatusDialog = False
            Report.ShowPrintMarginsWarning = False
            Report.Print()
        End Using
    End Sub

End Class
