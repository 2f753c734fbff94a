' Lets the user pick and save connection settings. The user chooses between a local SQLite file
' and a SQL Server connection, and four printer pickers are filled from the installed printers.
' Browse buttons select the database, a .fcs settings file and a .repx report file. Switching the
' database type saves Settings at once. Connect saves again and, only when a session exists,
' passes control to the hosting FrmMain and shows the main container.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Docking2010
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Drawing.Printing
Public Class uc_Connect
#Region "Initialization"

#End Region

#Region "Commands"

  Private Sub ConnectButton_Click(sender As Object, e As EventArgs) Handles ConnectButton.Click
    ' Saving comes before the session check, so edits persist even when nothing connects.
    Settings.Save()
    If Not Equals(Helper.Session, Nothing) Then
      ' FindForm must return a FrmMain. Any other host form makes this cast throw.
      Call CType(FindForm(), FrmMain).Connect()
      Call UiHelper.ShowMainContainer()
    End If
  End Sub

  Private Sub uc_Connect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' Picks the panel button whose Boolean Tag equals Settings.DB_Online. If no button matches,
    ' FirstOrDefault gives Nothing and the next line throws.
    Dim tbp As WindowsUIButton = TypeButtonPanel.Buttons.Select(Function(o) CType(o, WindowsUIButton)).Where(Function(o As WindowsUIButton) CType(o.Tag, Boolean) = Settings.DB_Online).Select(Function(o As WindowsUIButton) o).FirstOrDefault
    tbp.Checked = True
    ' The same printer names go into all four combo boxes, in installed order.
    For Each o As Object In PrinterSettings.InstalledPrinters
      dx_cbe_Printer.Properties.Items.Add(o)
      dx_cbe_Printer_2.Properties.Items.Add(o)
      dx_cbe_Printer_3.Properties.Items.Add(o)
      dx_cbe_Printer_4.Properties.Items.Add(o)
    Next
  End Sub

  Private Sub TypeButtonPanel_ButtonChecked(sender As Object, e As ButtonEventArgs) Handles TypeButtonPanel.ButtonChecked
    Settings.DB_Online = CType(CType(e.Button, WindowsUIButton).Tag, Boolean)
    Call Settings.Save()
    SqliteGroup.Enabled = Not Settings.DB_Online
    SqlServerGroup.Enabled = Settings.DB_Online
    ' CInt(True) is -1 in Visual Basic, so Math.Abs maps online to tab index 1 and offline to
    ' index 0.
    ConnectionTabs.SelectedTabPage = ConnectionTabs.TabPages(Math.Abs(CInt(Settings.DB_Online)))
  End Sub

  Private Sub LocalDbFileEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles LocalDbFileEdit.ButtonClick
    Dim dx_f_Open As New XtraOpenFileDialog 'OpenFileDialog
    With dx_f_Open
      .FileName = Settings.DB_Local
      .Filter = "Sqlitem (*.db3)|*.db3"
      .ValidateNames = True
      .CheckFileExists = True
      .CheckPathExists = True
    End With
    ' The dialog opens in the application's startup folder, with the saved path preselected as the
    ' file name.
    dx_f_Open.InitialDirectory = Windows.Forms.Application.StartupPath
    If dx_f_Open.ShowDialog = DialogResult.OK Then LocalDbFileEdit.EditValue = dx_f_Open.FileName
  End Sub

  Private Sub SchemaFileEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles SchemaFileEdit.ButtonClick
    Dim dx_f_Open As New XtraOpenFileDialog 'OpenFileDialog
    With dx_f_Open
      .FileName = Settings.FaconFile
      .Filter = "Αρχεία ρυθμίσεων facon server (*.fcs)|*.fcs"
      .ValidateNames = True
      .CheckFileExists = True
      .CheckPathExists = True
    End With
    dx_f_Open.InitialDirectory = Windows.Forms.Application.StartupPath
    If dx_f_Open.ShowDialog = DialogResult.OK Then SchemaFileEdit.EditValue = dx_f_Open.FileName
  End Sub

  Private Sub ConnectionTypeRadio_EditValueChanged(sender As Object, e As EventArgs) Handles ConnectionTypeRadio.EditValueChanged
    ' EditValue is converted to Boolean implicitly, so the user and password boxes are enabled
    ' only while the radio's value is True.
    dx_te_User.Enabled = ConnectionTypeRadio.EditValue
    dx_te_Password.Enabled = ConnectionTypeRadio.EditValue
  End Sub

  Private Sub dx_be_Label_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles dx_be_Label.ButtonClick
    Dim dx_f_Open As New XtraOpenFileDialog 'OpenFileDialog
    With dx_f_Open
      .FileName = Settings.Label
      .Filter = "Αρχεία εκτυπώσεων (*.repx)|*.repx"
      .ValidateNames = True
      .CheckFileExists = True
      .CheckPathExists = True
    End With
    dx_f_Open.InitialDirectory = Windows.Forms.Application.StartupPath
    If dx_f_Open.ShowDialog = DialogResult.OK Then dx_be_Label.EditValue = dx_f_Open.FileName
  End Sub

#End Region

End Class
