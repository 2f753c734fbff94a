' Hosts a grid of appointments read from a SQLite mobile data file and lets the user load a file,
' import selected rows, inspect one row's items and print every row. The Import button runs
' OpenFile, which builds a connection string that FetchData uses to replace the grid's data
' source. The Update button runs the checks on the first row's session, then passes the selected
' rows to a uc_ImportDocs flyout, while Print binds all rows to a report layout. Every handler
' reaches the grid through Document.Control, so the document added in the constructor must exist
' before any button or double-click fires.
#Region "Imports"

Imports DevExpress.Pdf
Imports DevExpress.Utils.DeserializationSettings
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Exceptions
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.XtraEditors.XtraMessageBox
Imports DevExpress.XtraExport.Helpers
Imports NortaVan.Data
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core
Imports NortaVan.Core.Copytools
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.Controler.dbHelper
Imports NortaVan.Data.UltraMobile.Model
Imports NortaVan.UI
Imports NortaVan.UI.BaseObjects
Imports System.IO
Imports Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner

#End Region

Public Class pg_UltraMobileDocs
    Inherits Page

#Region "Construction"

    ''' <summary>
    ''' The control is added as a document of the shared WindowsUIView; later handlers cast
    ''' Document.Control back to uc_UltraMobileDocs to reach its grid.
    ''' </summary>
    Public Sub New()

        Name = "UltraMobileDocs"
        Subtitle = "Αρχείο Παραλαβών Ultra Mobile"

        Dim myControl As New uc_UltraMobileDocs()
        Document = CType(UiHelper.View, WindowsUIView).AddDocument(myControl)

        Dim myGridView = myControl.GridView

        ' The handler is wired here with AddHandler because the grid view belongs to a control
        ' created at run time, which a Handles clause cannot reach.
        AddHandler myGridView.DoubleClick, AddressOf IndexGridView_DoubleClick

    End Sub

    ''' <summary>
    ''' Buttons.Clear comes first so that repeated calls rebuild the three buttons instead of adding
    ''' duplicates; each Tag must match a Case label in the ButtonClick handler exactly, or the
    ''' click does nothing.
    ''' </summary>
    Protected Friend Sub InitButtons()

        Buttons.Clear()

        Dim import As New WindowsUIButton
        With import
            .Caption = Captions.Buttons.Open
            .Image = ButtonImages.Open
            .ImageOptions.Location = Docking2010.ImageLocation.Far
            .Tag = "Import"
        End With
        Buttons.Add(import)

        Dim apply As New WindowsUIButton
        With apply
            .Caption = Captions.Buttons.Apply
            .Image = ButtonImages.Apply
            .ImageOptions.Location = Docking2010.ImageLocation.Far
            .Tag = "Update"
        End With
        Buttons.Add(apply)

        Dim print As New WindowsUIButton
        With print
            .Caption = Captions.Buttons.Print
            .Image = ButtonImages.Print
            .ImageOptions.Location = Docking2010.ImageLocation.Far
            .Tag = "Print"
        End With
        Buttons.Add(print)

    End Sub

#End Region

#Region "Οntrols Handling"

    Private Sub pg_UltraMobileDocs_ButtonClick(ByVal sender As Object, ByVal e As ButtonEventArgs) Handles Me.ButtonClick

        Dim button = CType(e.Button, WindowsUIButton)

        ' A Tag that matches none of the labels falls through without any action.
        Select Case button.Tag

            Case "Import"

                OpenFile()

            Case "Update"

                Dim myGridView = CType(Document.Control, uc_UltraMobileDocs).GridView
                ' Row 0's session stands for all rows; with an empty grid Session stays Nothing
                ' and the checks below receive Nothing.
                Dim Session As [Session] = Nothing
                If myGridView.RowCount > 0 Then
                    Dim row As NortaVan.Data.UltraMobile.Model.Appointment = myGridView.GetRow(0)
                    Session = row.Session
                End If

                ' The checks run in this order, and the first one that returns False ends the
                ' handler before any dialog opens.
                If Not ValidateCategories(Session) Then Exit Sub

                If Not ValidateSizes(Session) Then Exit Sub

                If Not ValidateServices(Session) Then Exit Sub

                If Not ValidateRepairs(Session) Then Exit Sub

                ' With no selected rows the handler ends quietly.
                If myGridView.SelectedRowsCount > 0 Then

                    ' GetSelectedRows returns row handles, which GetRow turns into the bound
                    ' Appointment objects.
                    Dim rowHandles As Int32() = myGridView.GetSelectedRows()

                    Dim appointments As New List(Of NortaVan.Data.UltraMobile.Model.Appointment)

                    For Each rowHandle As Int32 In rowHandles

                        Dim row As NortaVan.Data.UltraMobile.Model.Appointment = myGridView.GetRow(rowHandle)
                        appointments.Add(row)

                    Next


                    Dim myAction As New FlyoutAction With {.Caption = "Εισαγωγή παραστατικών παραλαβής"}
                    Dim view As New uc_ImportDocs(appointments) With {.Width = 900, .Height = 615}
                    ' The flyout is owned by the first form in OpenForms, and its content receives
                    ' the list built above.
                    Dim dlg As New FlyoutDialog(Application.OpenForms(0), myAction, view)

                    dlg.ShowDialog()

                End If

            Case "Print"

                LoadReport()

        End Select

    End Sub

#End Region

#Region "Private Functions"

    Private Function ValidateCategories(Session As [Session]) As Boolean

        Dim OK = True

        Return OK

    End Function

    Private Function ValidateSizes(Session As [Session]) As Boolean

        Dim OK = True

        Return OK

    End Function

    Private Function ValidateServices(Session As [Session]) As Boolean

        Dim OK = True

        Return OK

    End Function

    Private Function ValidateRepairs(Session As [Session]) As Boolean

        Dim OK = True

        Return OK

    End Function

#End Region

#Region "Report Handling"

    Private Sub LoadReport()

        Dim OpenDirectly = True

        ' The layout path is fixed relative to the startup folder, so a startup path of C:\App
        ' gives C:\App\Layouts\Reports\UltraDeliveryReport.repx.
        Dim ReportFile = String.Format("{0}\Layouts\Reports\UltraDeliveryReport.repx", Application.StartupPath)
        Dim myReport = New XtraReport()
        Dim myGridView = CType(Document.Control, uc_UltraMobileDocs).GridView
        Dim masters As List(Of XPBaseObject) = New List(Of XPBaseObject)()

        ' Every grid row goes into the report, not just the selected ones.
        For i As Integer = 0 To myGridView.RowCount - 1

            masters.Add(myGridView.GetRow(i))

        Next

        myReport.DataSource = masters

        If masters.Count > 0 Then

            Dim MyObjType As Type = masters(0).GetType()

            ' The first row's type is registered with the DevExpress deserialization settings so
            ' the loaded layout may bind to it; with no rows nothing is registered.
            RegisterTrustedClass(MyObjType)

        End If

        Dim fileName As String = ReportFile

        If System.IO.File.Exists(fileName) Then

            'The File.Exists(fileName) call checks whether the saved layout file exists or not.

            Try

                ' A failed load reports the error and returns before any preview or designer
                ' opens.
                myReport.LoadLayout(fileName)

            Catch ex As Exception

                UiHelper.SendError("Φόρτωση αρχείου εκτύπωσης", ex)
                Exit Sub

            End Try

            ' OpenDirectly is True, so without Shift the report opens in preview, and with Shift
            ' held it opens in the designer.
            Select Case My.Computer.Keyboard.ShiftKeyDown

                Case False

                    Dim printTool As ReportPrintTool = New ReportPrintTool(myReport, False)
                    printTool.ShowPreview()   'ShowRibbonPreview <- σε αυτην την περίπτωση δεν εμφανίζει την καρτελα των Designer Tools

                Case OpenDirectly

                    Using designForm As XRDesignFormEx = New XRDesignFormEx()

                        With designForm

                            ' Setting FileName to the layout path makes a save from the designer
                            ' write back to the same file.
                            .FileName = fileName
                            .AllowTransparency = True
                            .Opacity = 50
                            .OpenReport(myReport)
                            .ShowDialog(Document.Control.FindForm())

                        End With
                    End Using

            End Select

        Else

            ' With no layout file, the designer opens on a blank report already bound to the rows,
            ' and FileName points at the expected path, so saving creates the layout there.
            Using designForm As XRDesignFormEx = New XRDesignFormEx()

                designForm.FileName = ReportFile
                designForm.AllowTransparency = True
                designForm.Opacity = 50
                designForm.OpenReport(myReport)
                designForm.ShowDialog(Document.Control.FindForm())

            End Using

        End If

    End Sub

#End Region

#Region "File Handling"

    Private Sub OpenFile()

        Dim myDialog = New XtraOpenFileDialog
        Dim cs As String

        With myDialog

            .Title = "Επιλογή αρχείου προέλευσης δεδομένων"
            .Filter = "Αρχεία sqlite (*.db3)|*.db*"
            .RestoreDirectory = True

            ' The company's mobile data folder is the starting folder when it exists; otherwise
            ' the dialog starts in the application folder.
            If Directory.Exists(Defaults.CurrentDevice.Branch.Company.App_MobileDataPath) Then

                .InitialDirectory = Defaults.CurrentDevice.Branch.Company.App_MobileDataPath

            Else

                .InitialDirectory = Application.StartupPath

            End If

        End With

        cs = Nothing

        If myDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The extension is taken without its dot, so "receipts.db3" gives "db3".
            Dim fileExtension = Path.GetExtension(myDialog.FileName).TrimStart("."c)

            Select Case fileExtension

                ' The filter *.db* also lets files such as ".dbx" be chosen, but those reach Case
                ' Else and return without loading.
                Case "db", "db3"

                    Dim selectedFormat = dbFormat.sqlite

                    cs = SQLiteConnectionProvider.GetConnectionString(myDialog.FileName)

                Case ""

                    Exit Sub

                Case Else

                    Exit Sub

            End Select

        Else

            Exit Sub

        End If

        ' Execution reaches this line only through the db/db3 branch, so cs holds a SQLite
        ' connection string.
        FetchData(cs)

    End Sub

    Sub FetchData(ByVal cs As String)
        Try
            Application.OpenForms(0).Cursor = Cursors.WaitCursor

            Dim myGridControl = CType(Document.Control, NortaVan.UI.Controls.uc_UltraMobileDocs).GridControl

            ' The old source is cleared before the fetch, so a failure leaves the grid empty
            ' rather than showing the previous file's rows.
            myGridControl.DataSource = Nothing

            Dim dbHelper = New NortaVan.Data.UltraMobile.mdbHelper(cs)

            mygridcontrol.Datasource = dbHelper.FetchData

        Catch ex As Exception

            UiHelper.ShowMessageBox("Ανοιγμα αρχείου παραλαβών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' The cursor is restored in Finally so that it returns to normal after an error as
            ' well.
            Application.OpenForms(0).Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "UI components"

    ''' <summary>
    ''' The dialog is created once, on first access, and the same instance is reused for every
    ''' double-click.
    ''' </summary>
    Private _MatchCarpets As FlyoutDialog
    Protected Friend ReadOnly Property MatchCarpets As Customization.FlyoutDialog

        Get

            If [Object].Equals(_MatchCarpets, Nothing) Then

                Dim action As New FlyoutAction() With {.Caption = "Είδη δελτίου"}

                action.Commands.Add(FlyoutCommand.Cancel)
                ' DialogResult.Yes is the result the double-click handler tests for.
                action.Commands.Add(New FlyoutCommand() With {.Result = DialogResult.Yes, .Text = "Εισαγωγή"})

                Dim content As New uc_UltraMobileItems With {.Margin = New Padding(20, 40, 20, 40), .Width = 1000, .Height = 450}

                _MatchCarpets = New FlyoutDialog(Application.OpenForms(0), action, content)

            End If

            Return _MatchCarpets

        End Get

    End Property

#End Region

    Public Sub IndexGridView_DoubleClick(sender As Object, e As System.EventArgs)


        Dim myView = CType(sender, GridView)
        ' The screen mouse position is converted to grid coordinates so the hit test can ignore
        ' double-clicks on headers or on empty space.
        Dim relPoint = myView.GridControl.PointToClient(Control.MousePosition)
        Dim myHitInfo = myView.CalcHitInfo(relPoint)

        If myHitInfo.InRow OrElse myHitInfo.InRowCell Then

            If Not Object.Equals(myView.GetFocusedRow(), Nothing) Then

                Dim row As NortaVan.Data.UltraMobile.Model.Appointment = myView.GetFocusedRow()
                Dim view = CType(MatchCarpets.FlyoutControl, uc_UltraMobileItems)

                ' Because the dialog instance is shared, it is pointed at the focused
                ' appointment's session and OID before each showing.
                view.Assign(row.Session, row.OID)


                If MatchCarpets.ShowDialog = DialogResult.Yes Then

                    Debug.WriteLine(row.Number)

                End If

            End If

        End If


    End Sub


End Class
