' Takes over the report designer's open, save, save-as and closing commands and passes every other
' command to the next handler. Opening reads a chosen .repx file into an XtraReport and loads it
' into the active design panel. Saving turns the active report's layout into bytes and hands them
' to OnSaveClick subscribers instead of writing a file. Closing asks about changes only when the
' panel reports the report as Changed.
Imports System.IO
Imports Xpo = DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner
Public Class OpenCommandHandler
    Implements ICommandHandler
    Private controller As XRDesignMdiController

    ''' <summary>
    ''' Subscribers receive the active report's layout bytes, which GetBuffer produces at the moment
    ''' Save raises the event.
    ''' </summary>
    Public Delegate Sub OnSaveClickEventHandler(sender As Object, ByRef Data As Byte())
    Public Event OnSaveClick As OnSaveClickEventHandler

    Public Sub New(ByVal mdiController As XRDesignMdiController)
        controller = mdiController
    End Sub

    Public Sub Open()
        Dim ofdlg As New XtraOpenFileDialog()
        With ofdlg
            .Title = "Επιλογή αρχείου εκτύπωσης"
            .Filter = "Αρχεία εκτυπωσεων (*.repx)|*.repx"
            .RestoreDirectory = True
            .InitialDirectory = System.Windows.Forms.Application.StartupPath

        End With
        Dim TableIdforPrint As String = Nothing
        If ofdlg.ShowDialog = DialogResult.OK Then
            Dim report = GetSelectedReport(ofdlg.FileName)

            controller.ActiveDesignPanel.OpenReport(report)

        Else

        End If
    End Sub
    Public Function GetBuffer() As Byte()
        Using ms As New MemoryStream()
            controller.ActiveDesignPanel.Report.SaveLayout(ms)
            Return ms.ToArray()
        End Using
    End Function

    Private Function GetSelectedReport(ByVal File As String) As XtraReport
        Dim ReportName = File
        ' An empty path returns Nothing before any file is opened.
        If String.IsNullOrEmpty(ReportName) Then
            Return Nothing
        End If

        Using fileStream As FileStream = New FileStream(File, FileMode.Open, FileAccess.Read)
            Dim buffer As Byte() = New Byte(File.Length - 1) {}
            fileStream.Read(buffer, 0, buffer.Length)
            ' The preceding Read moved the stream position, so the stream is rewound for
            ' FromStream to parse the layout from the first byte.
            fileStream.Position = 0
            Return XtraReport.FromStream(fileStream, True)
        End Using
    End Function


    Public Sub Save()
        RaiseEvent OnSaveClick(controller.Form, GetBuffer)
    End Sub


    Private Sub ICommandHandler_HandleCommand(ByVal command As ReportCommand, ByVal args() As Object) Implements ICommandHandler.HandleCommand
        Select Case command
            Case ReportCommand.OpenFile
                Open()
                Exit Select
            Case ReportCommand.SaveFile, ReportCommand.SaveFileAs
                Save()
                Exit Select
            Case ReportCommand.Closing
                ' Setting the state to Closing moves it off Changed, so a later Closing command
                ' takes the Else branch and does not ask again. The user's Yes, No or Cancel
                ' answer is stored as the form's DialogResult, and the form is closed whichever
                ' button was pressed.
                If controller.ActiveDesignPanel.ReportState = ReportState.Changed Then
                    Dim _dialogResult = UIHelper.ShowMessageBox("Αποθήκευση αναφοράς", "Η αναφορά έχει τροποποιηθεί . Θέλετε να αποθηκευτούν οι αλλαγές ?", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning)
                    controller.ActiveDesignPanel.ReportState = ReportState.Closing
                    controller.Form.DialogResult = _dialogResult
                    controller.Form.Close()
                Else
                    controller.Form.Close()

                End If
                Exit Select
        End Select
    End Sub


    Private Function ICommandHandler_CanHandleCommand(ByVal command As ReportCommand, ByRef useNextHandler As Boolean) As Boolean Implements ICommandHandler.CanHandleCommand
        ' useNextHandler is True for any command outside the four handled ones, and the result is
        ' its negation. For example, SaveFileAs sets useNextHandler to False and returns True,
        ' while any other command returns False.
        useNextHandler = Not command = ReportCommand.OpenFile AndAlso Not command = ReportCommand.SaveFile AndAlso Not command = ReportCommand.SaveFileAs AndAlso Not command = ReportCommand.Closing
        Return Not useNextHandler
    End Function
End Class
