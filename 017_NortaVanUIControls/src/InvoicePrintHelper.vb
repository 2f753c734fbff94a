Imports DevExpress.XtraReports.UI

''' <summary>
''' Prints a document (receipt, delivery, payment…) on the report layout of its type
''' (InvoiceHelper.Matching.ReportFile) and loads saved layouts into reports (pg_Reports).
''' </summary>
Public Class InvoicePrintHelper

    ''' <summary>Loads the layout file into the report when the file exists; otherwise the report stays as it is.</summary>
    Public Shared Sub CheckAndLoadReportFile(Report As XtraReport, File As IO.FileInfo)
        If File.Exists Then Report.LoadLayout(File.FullName)
    End Sub

    ''' <summary>
    ''' Prints the document once on the layout file. A copy (documents without a fiscal code) is
    ''' named in the hidden CopyValue parameter, by the text the DocumentCopies resources give it.
    ''' </summary>
    Public Shared Sub Print(File As IO.FileInfo, Document As Data.PersistentObjects.Model.Invoice, Optional Copy As Core.General.DocumentCopies? = Nothing)
        If Not File.Exists Then Throw New IO.FileNotFoundException("Δεν βρέθηκε η φόρμα εκτύπωσης", File.FullName)
        Dim Report As New XtraReport
        CheckAndLoadReportFile(Report, File)
        Report.DataSource = New List(Of Data.PersistentObjects.Model.Invoice) From {Document}
        If Copy.HasValue Then
            Dim rm As New System.Resources.ResourceManager("NortaVan.Core.Resources.DocumentCopies", GetType(Core.Resources.Captions.Buttons).Assembly)
            If Object.Equals(Report.Parameters("CopyValue"), Nothing) Then
                Report.Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter With {.Name = "CopyValue", .Type = GetType(String), .Visible = False})
            End If
            Report.Parameters("CopyValue").Value = UiHelper.Resources.GetResourceText(rm, Copy.Value.ToString, -1)
        End If
        Report.Print()
    End Sub

End Class
