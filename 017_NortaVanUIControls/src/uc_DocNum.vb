' Prints, or opens in the report designer, a run of sequentially numbered document slips, using a
' report layout file the user picks. Both button handlers check the start number, the count and
' the file path, then build the same list of PreNum rows (a serie plus a number) as the report's
' data source. Printing loads the layout and sends it to the document printer from the shared
' device settings. Designing creates or reuses a single named designer page and opens the report
' there. The file picker fills the path field that both handlers read.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports NortaVan.UI.BaseObjects

Public Class uc_DocNum
    Inherits oXtraUserControl

    ''' <summary>
    ''' Δομή προεκτύπωσης
    ''' </summary>
    Public Structure PreNum
        Private _Serie As String
        Private _Num As Integer

        Sub New(Serie As String, Number As Integer)
            _Serie = Serie
            _Num = Number
        End Sub

        ReadOnly Property Serie As String
            Get
                Return _Serie
            End Get
        End Property

        ReadOnly Property Num As Integer
            Get
                Return _Num
            End Get
        End Property
    End Structure

    ''' <summary>
    ''' Κουμπί εκτύπωσης
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub dx_sb_Print_Click(sender As Object, e As EventArgs) Handles dx_sb_Print.Click

        'Έλεγχος επιλεκτικών
        If Not IsNumeric(dx_te_From.EditValue) Or Not IsNumeric(dx_te_Pieces.EditValue) Then
            UiHelper.ShowMessageBox("Ελεγχος αρίθμισης", "Παρακαλώ ελέγξτε τα πεδία αρίθμισης", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Έλεγχος αρχείου
        If Not File.Exists(dx_te_File.EditValue) Then
            UiHelper.ShowMessageBox("Εκτύπωση φόρμας", "Το αρχείο δεν υπάρχει", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Κατασκευή datasource
        Dim preNumList As New List(Of PreNum)
        ' The range is inclusive, so From=100 with Pieces=3 gives rows 100, 101 and 102, while a
        ' Pieces value of zero or less leaves the list empty.
        For i As Integer = CInt(dx_te_From.EditValue) To CInt(dx_te_From.EditValue) + CInt(dx_te_Pieces.EditValue) - 1
            ' Every row takes the same serie, converted to String from the serie field's current
            ' value.
            preNumList.Add(New PreNum(dx_te_Serie.EditValue, i))
        Next

        'Εκτύπωση
        Dim rep As XtraReport = New XtraReport
        With rep
            .LoadLayout(dx_te_File.EditValue)
            .DataSource = preNumList
            ' The printer comes from the shared device settings, so no printer choice is offered
            ' here.
            .PrinterName = UiHelper.DeviceSettings.DocumentPrinter
            Using printTool As New ReportPrintTool(rep)
                .ShowPrintStatusDialog = True
                .ShowPrintMarginsWarning = False
                .Print()
            End Using
        End With

    End Sub

    Private Sub dx_sb_Design_Click(sender As Object, e As EventArgs) Handles dx_sb_Design.Click

        'Έλεγχος επιλεκτικών
        If Not IsNumeric(dx_te_From.EditValue) Or Not IsNumeric(dx_te_Pieces.EditValue) Then
            UiHelper.ShowMessageBox("Ελεγχος αρίθμισης", "Παρακαλώ ελέγξτε τα πεδία αρίθμισης", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Έλεγχος αρχείου
        If Not File.Exists(dx_te_File.EditValue) Then
            UiHelper.ShowMessageBox("Σχεδιασμός φόρμας", "Το αρχείο δεν υπάρχει", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Κατασκευή datasource
        Dim preNumList As New List(Of PreNum)
        For i As Integer = CInt(dx_te_From.EditValue) To CInt(dx_te_From.EditValue) + CInt(dx_te_Pieces.EditValue) - 1
            preNumList.Add(New PreNum(dx_te_Serie.EditValue, i))
        Next

        'Φέρνει στο προσκήνιο
        'Page
        Dim des_Page As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
        ' The designer page is found by the name "PreNumDesign", so it is built only when no
        ' container with that name exists and is reused on later clicks.
        If Equals(UiHelper.View.ContentContainers("PreNumDesign"), Nothing) Then
            des_Page = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page()
            With des_Page
                .Name = "PreNumDesign"
                .Subtitle = "Σχεδιασμός φόρμας προεκτύπωσης παραστατικών"
            End With
            Dim des As New uc_ReportDesigner
            des_Page.Document = UiHelper.View.AddDocument(des)
            ' Registering the page in the WindowsUI view's containers is what lets the name lookup
            ' below find it.
            CType(UiHelper.Manager.View, DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView).ContentContainers.Add(des_Page)
            des_Page.Parent = UiHelper.View.ActiveContentContainer
        End If

        ' Reading the page back from the view lets the new case and the existing case continue
        ' with the same registered page.
        des_Page = UiHelper.View.ContentContainers("PreNumDesign")

        'Report
        Dim prNumReport As New XtraReport
        prNumReport.DataSource = preNumList
        prNumReport.LoadLayout(dx_te_File.EditValue)
        With CType(des_Page.Document.Control, uc_ReportDesigner)
            .ReportDesigner.OpenReport(prNumReport)
            ' Pointing the design panel's FileName at the loaded layout makes saving in the
            ' designer write to that same file.
            .ReportDesigner.ActiveDesignPanel.FileName = dx_te_File.EditValue
        End With

        ' The designer page is brought forward only after the report has been opened in it.
        UiHelper.View.ActivateContainer(des_Page)

    End Sub

    Private WithEvents des As ReportDesignTool

    ''' <summary>
    ''' Φόρτωση αρχείου
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub dx_te_File_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles dx_te_File.ButtonClick
        Dim fd As New XtraOpenFileDialog
        With fd
            .Title = "Επιλογή αρχείου εκτύπωσης"
            .Filter = "Αρχεία εκτυπωσεων (*.repx)|*.repx"
            .RestoreDirectory = True
            ' Browsing starts in the application folder, and RestoreDirectory puts the working
            ' directory back once the dialog closes.
            .InitialDirectory = Application.StartupPath
        End With
        If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            dx_te_File.EditValue = fd.FileName
        End If
    End Sub
End Class
