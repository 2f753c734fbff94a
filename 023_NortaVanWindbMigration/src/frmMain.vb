' Drives a wizard that copies tables from one SQL Server database into another through DevExpress
' XPO. The connection page picks a server (listed through SMO), an authentication mode and
' credentials, and the source and target combos list that server's accessible user databases. On
' Next, the server is test-connected, then the lazily built source and destination sessions are
' created: the source one reads its table list, picks a MigrationSchema from it and builds runtime
' classes for the tables, while the destination one updates its schema from a persistent-object
' assembly. The tables page shows one grid row per categorised source table, with an Action that
' follows the category checkboxes. The migration loop hands each Import row to Schema.MigrateTable
' and rewrites XML logs after every row.
Imports DevExpress.XtraEditors
Imports DevExpress.Data

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.XtraWizard
Imports DevExpress.Utils

Imports DevExpress.Xpo
Imports System.IO

Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common

Imports DevExpress.Utils.Filtering

Imports System.Threading
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraGrid.Views.Base
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports System.ComponentModel
Imports DevExpress.XtraBars.Docking2010

Public Class frmMain


#Region "Variables"


  ''' <summary>
  ''' SMO connection shared by the browse buttons and the connection page's Next handler. It is
  ''' created only when Nothing, and is reset to Nothing after a failed connect and after every Next
  ''' test, so the next use rebuilds it from the current form values.
  ''' </summary>
  Dim ServerConn As ServerConnection

  ''' <summary>
  ''' Server wrapper over ServerConn, set after a successful connect in the browse handler;
  ''' ShowDatabases enumerates its databases.
  ''' </summary>
  Dim SqlServerSelection As Server

  ''' <summary>
  ''' Set when the migration loop starts; the completion page measures elapsed time from it.
  ''' </summary>
  Dim StartTime As Date = Date.MinValue

  Dim x As New oUnitOfWork

  ''' <summary>
  ''' Picked by SourceSession from the source table names. It supplies the per-category table lists,
  ''' the exclusions, MigrateTable and the error log, so nothing may read it before SourceSession
  ''' has been built.
  ''' </summary>
  Public Schema As MigrationSchema

  ''' <summary>
  ''' Non-persistent base for the classes AddClass creates at runtime, one per source table.
  ''' Deriving from XPLiteObject gives session-bound objects without XPO's optimistic-locking and
  ''' deferred-deletion fields. The constructor taking class info is the one used for
  ''' dictionary-created types that have no compiled class.
  ''' </summary>
  <NonPersistentAttribute()>
  Public Class BasePersistentClass
    Inherits XPLiteObject
    Public Sub New(ByVal session As Session)
      MyBase.New(session)
    End Sub
    Public Sub New(ByVal session As Session, ByVal classInfo As DevExpress.Xpo.Metadata.XPClassInfo)
      MyBase.New(session, classInfo)

    End Sub
  End Class

#End Region


  ''' <summary>
  ''' The credential boxes are editable only when a choice other than the first is selected.
  ''' </summary>
  Private Sub Option_Authentication_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Option_Authentication.SelectedIndexChanged
    Dim rg As RadioGroup = DirectCast(sender, RadioGroup)
    Text_UserName.Enabled = (rg.SelectedIndex <> 0)
    Text_Password.Enabled = (rg.SelectedIndex <> 0)
  End Sub


  ''' <summary>
  ''' The dropdown arrow scans for servers only while the list is still empty; the Redo button
  ''' always scans again.
  ''' </summary>
  Private Sub Cbo_ServerNames_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Cbo_ServerNames.ButtonClick
    Select Case e.Button.Kind
      Case DevExpress.XtraEditors.Controls.ButtonPredefines.Combo


        If Cbo_ServerNames.Properties.Items.Count = 0 Then
          Call GetServerList()
        End If

      Case DevExpress.XtraEditors.Controls.ButtonPredefines.Redo
        Call GetServerList()
    End Select
  End Sub

  ''' <summary>
  ''' Fills the server combo from SMO's enumeration, preselects this machine's name if it is listed
  ''' or else the first entry, and opens the popup even after an error. Errors are shown in a flyout
  ''' dialog with a single OK command whose result is not read.
  ''' </summary>
  Private Sub GetServerList()
    Try
      Me.TopLevelControl.Cursor = Cursors.WaitCursor

      Cbo_ServerNames.Properties.Items.Clear()

      ' Passing False asks for servers on the network rather than local instances only; each
      ' returned row carries the instance name in its Name column.
      Dim availableSqlServers As DataTable = SmoApplication.EnumAvailableSqlServers(False)
      If availableSqlServers.Rows.Count > 0 Then
        For Each serverRow As DataRow In availableSqlServers.Rows


          Cbo_ServerNames.Properties.Items.Add(serverRow("Name"))
        Next

        ' If the machine name is not among the entries, SelectedIndex stays negative and the first
        ' server is taken instead.
        Me.Cbo_ServerNames.SelectedItem = Environment.MachineName
        If Me.Cbo_ServerNames.SelectedIndex < 0 Then
          Me.Cbo_ServerNames.SelectedIndex = 0
        End If

      Else
      End If
    Catch ex As Exception
      ' Text shown is the exception message, followed by the inner exception's message after a
      ' line feed when one exists; the other handlers build their messages the same way.
      Dim s As String = String.Format("{0}{1}",
                                      ex.Message,
                                      If(Not Object.Equals(ex.InnerException, Nothing),
                                          vbLf & ex.InnerException.Message, ""))

      Dim FlyoutAction As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {
        .Caption = "Αναζήτηση SQL Server",
        .Description = s
      }
      Dim flyoutProperties = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(Me, FlyoutAction)
      flyoutProperties.Text = ex.Message

      Dim Command As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand
      Command.Text = "Εντάξει"
      Command.Result = DialogResult.Yes

      FlyoutAction.Commands.Add(Command)

      flyoutProperties.ShowDialog()

    Finally
      ' Runs on success and failure alike, so the user always sees the current, possibly empty,
      ' list.
      Cbo_ServerNames.ShowPopup()
      Me.TopLevelControl.Cursor = Cursors.Default
    End Try
  End Sub

  ''' <summary>
  ''' Shared by the browse buttons of the source and target combos; the clicked combo is the one
  ''' refilled. The first Try builds ServerConn from the form if none exists. The second connects,
  ''' wraps the connection in a Server and lists the databases into the sender.
  ''' </summary>
  Private Sub Cbo_Target_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Cbo_Target.ButtonClick, Cbo_Source.ButtonClick

    Dim Localy As Boolean = True
    Try
      If object.Equals(ServerConn, Nothing) Then
        Dim serverName As String = Cbo_ServerNames.EditValue
        Dim userName As String = Text_UserName.EditValue
        Dim password As String = Text_Password.EditValue
        ' EditValue is a Boolean: False means SQL login with the typed user name and password,
        ' True means Windows integrated security (LoginSecure).
        Dim LocalyValue As Boolean = Option_Authentication.EditValue
        Select Case LocalyValue
          Case False
            ServerConn = New ServerConnection(serverName, userName, password)
            ' ExecuteSql runs statements directly. The 60-second timeout is set only on SQL-login
            ' connections built here.
            ServerConn.SqlExecutionModes = SqlExecutionModes.ExecuteSql
            ServerConn.ConnectTimeout = 60
            ServerConn.LoginSecure = False
          Case Localy
            ServerConn = New ServerConnection(serverName)
            ServerConn.LoginSecure = True

        End Select
      End If

    Catch ex As Exception
      ' The half-built connection is dropped, so the next click starts from scratch with whatever
      ' values are then in the form.
      If ServerConn IsNot Nothing Then
        ServerConn.ForceDisconnected()
      End If
      ServerConn = Nothing
      Dim s As String = String.Format("{0}{1}",
                                          ex.Message,
                                          If(Not Object.Equals(ex.InnerException, Nothing),
                                              vbLf & ex.InnerException.Message, ""))

      Dim FlyoutAction As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {
                .Caption = "Δημιουργία σύνδεσης",
                .Description = s
            }
      Dim flyoutProperties = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(Me, FlyoutAction)
      flyoutProperties.Text = ex.Message

      Dim Command As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand
      Command.Text = "Εντάξει"
      Command.Result = DialogResult.Yes

      FlyoutAction.Commands.Add(Command)

      flyoutProperties.ShowDialog()

    End Try
    Try
      If Not object.Equals(ServerConn, Nothing) Then
        ServerConn.Connect()
        SqlServerSelection = New Server(ServerConn)
      End If

      ShowDatabases(sender, False)
    Catch ConnEx As ConnectionFailureException
      ' A failed connect clears ServerConn so the next attempt can use corrected values; the
      ' general handler below leaves the connection in place.
      ServerConn.ForceDisconnected()
      ServerConn = Nothing
      Dim s As String = String.Format("{0}{1}",
                                     ConnEx.Message,
                                     If(Not Object.Equals(ConnEx.InnerException, Nothing),
                                         vbLf & ConnEx.InnerException.Message, ""))

      Dim FlyoutAction As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {
       .Caption = "Επιλογή βάσης δεδομένων",
       .Description = s
     }
      Dim flyoutProperties = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(Me, FlyoutAction)
      flyoutProperties.Text = ConnEx.Message

      Dim Command As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand
      Command.Text = "Εντάξει"
      Command.Result = DialogResult.Yes

      FlyoutAction.Commands.Add(Command)

      flyoutProperties.ShowDialog()

    Catch ex As Exception
      Dim s As String = String.Format("{0}{1}",
                                     ex.Message,
                                     If(Not Object.Equals(ex.InnerException, Nothing),
                                         vbLf & ex.InnerException.Message, ""))

      Dim FlyoutAction As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {
       .Caption = "Επιλογή βάσης δεδομένων",
       .Description = s
     }
      Dim flyoutProperties = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(Me, FlyoutAction)
      flyoutProperties.Text = ex.Message

      Dim Command As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand
      Command.Text = "Εντάξει"
      Command.Result = DialogResult.Yes

      FlyoutAction.Commands.Add(Command)

      flyoutProperties.ShowDialog()

    End Try
  End Sub

  ''' <summary>
  ''' Builds an ADO.NET SQL Server connection string for the database shown in the given combo, on
  ''' the server named in Cbo_ServerNames. Square brackets are stripped because the combo holds SMO
  ''' Database objects whose display text is the bracketed name, so '[Sales]' becomes Initial
  ''' Catalog=Sales. The SQL-login form embeds the user and password with Persist Security Info. The
  ''' integrated form writes the radio group's Boolean EditValue, giving Integrated Security=True.
  ''' Both forms set the product name as Application Name, Greek as the session language, a
  ''' 90-second connect timeout and 32000-byte packets.
  ''' </summary>
  Private Function GetCnnString(ByVal Sender As DevExpress.XtraEditors.ComboBoxEdit) As String
    Dim Localy As Boolean = True
    Dim Value As String = Nothing
    Dim LocalyValue As Boolean = Option_Authentication.EditValue
    Select Case LocalyValue
      Case False
        Value = String.Format("Data Source={0};Initial Catalog={1};Persist Security Info=True;User ID={2};Password={3};Connect Timeout=90;Packet Size=32000;Application Name='{4}';Language=Greek;Encrypt=False;TrustServerCertificate=False;", Cbo_ServerNames.Text,
                                Replace(
                                    Replace(Sender.Text, "[", ""),
                                "]", ""), Text_UserName.Text,
                                    Text_Password.Text,
                              System.Windows.Forms.Application.ProductName)
      Case Localy
        Value = String.Format("Data Source={0};Initial Catalog={1};Integrated Security={2};Connect Timeout=90;Packet Size=32000;Application Name='{3}';Language=Greek;Encrypt=False;TrustServerCertificate=False;", Cbo_ServerNames.Text,
                                Replace(
                                    Replace(Sender.Text, "[", ""),
                                "]", ""), Option_Authentication.EditValue, System.Windows.Forms.Application.ProductName)
    End Select
    Return Value
  End Function

  ''' <summary>
  ''' Refills the given combo with each database on SqlServerSelection that is not a system object
  ''' and that the login can access, then opens its popup. Items are the SMO Database objects
  ''' themselves, so the combo text later read by GetCnnString is their display name. Only
  ''' SmoException is caught; the previous cursor is restored in every case.
  ''' </summary>
  Private Sub ShowDatabases(ByVal Sender As DevExpress.XtraEditors.ComboBoxEdit, selectDefault As Boolean)

    Dim prevCursor As Cursor = Nothing
    Try

      prevCursor = Me.Cursor
      Me.Cursor = Cursors.WaitCursor

      Sender.SuspendLayout()


      Sender.Properties.Items.Clear()


      Dim db As Database
      ' Makes SMO prefetch only the Name property when it loads the Databases collection, instead
      ' of every property of every database.
      SqlServerSelection.SetDefaultInitFields(GetType(Database), "Name")

      For Each db In SqlServerSelection.Databases

        If (Not db.IsSystemObject) Then

          If (db.IsAccessible) Then

            Sender.Properties.Items.Add(db)

          End If
        End If
      Next

      If selectDefault Then
        If Sender.Properties.Items.Count > 0 Then
        End If

      End If

      Sender.ResumeLayout()

      Sender.ShowPopup()


    Catch smoEx As SmoException
      Dim s As String = String.Format("{0}{1}",
                                      smoEx.Message,
                                      If(Not Object.Equals(smoEx.InnerException, Nothing),
                                          vbLf & smoEx.InnerException.Message, ""))

      Dim FlyoutAction As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {
        .Caption = Text,
        .Description = s
      }
      Dim flyoutProperties = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(Me, FlyoutAction)
      flyoutProperties.Text = smoEx.Message

      Dim Command As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutCommand
      Command.Text = "Εντάξει"
      Command.Result = DialogResult.Yes

      FlyoutAction.Commands.Add(Command)

      flyoutProperties.ShowDialog()
    Finally


      Me.Cursor = prevCursor
    End Try

  End Sub

  ''' <summary>
  ''' Loads every object of the table named by Row.ID from the source session, focuses the matching
  ''' grid row and passes the collection to CopyRows, which fills that row's Rows and Progress
  ''' cells. Returns False when any step throws.
  ''' </summary>
  Private Function MigrateBatman(ByVal Row As dummy) As Boolean
    Dim Result As Boolean = True
    Try
      Dim values As XPCollection = GetTable(SourceSession, Row.ID)

      Dim targetValue As XPCollection = Nothing

      ' The grid's data source is the List(Of dummy) bound by InitializeGrid, so a row's list
      ' position is found by IndexOf.
      Dim RowIndex As Integer = DirectCast(GridControl.DataSource, List(Of dummy)).IndexOf(Row)
      Dim RowHandle As Integer = GridView.GetRowHandle(RowIndex)
      ' CopyRows writes into the focused row, so focus must be set before the call.
      GridView.FocusedRowHandle = RowIndex

      CopyRows(RowIndex, values, targetValue)




    Catch ex As Exception
      Result = False
    End Try

    Return Result
  End Function

  ''' <summary>
  ''' Writes the collection size into the focused row's Rows cell, then walks the collection and
  ''' stores a completion percentage in Progress, refreshing the grid only when that number changes.
  ''' The division yields a Double that is rounded to Integer on assignment. Example with 400
  ''' objects: index 3 gives (4/400)*100 = 1 and index 399 gives 100, so the grid repaints about 100
  ''' times rather than 400.
  ''' </summary>
  Private Sub CopyRows(vidx As Integer, Source As XPCollection, Destination As XPCollection)

    Dim index As Integer = 0

    GridView.SetFocusedRowCellValue("Rows", Source.Count)

    GridControl.Refresh()

    For Each Source_item In Source


      index = Source.IndexOf(Source_item)

      Dim percent As Integer = ((Source.IndexOf(Source_item) + 1) / Source.Count) * 100


      If Not CType(GridView.GetFocusedRowCellValue("Progress"), Integer) = percent Then

        GridView.SetFocusedRowCellValue("Progress", percent)



        GridControl.Refresh()
      End If

    Next

  End Sub

  Private Sub CopyRow(Source As XPLiteObject, Destination As XPCustomObject)


  End Sub
  Private Sub CopyRow(Source As XPCustomObject, Destination As XPCustomObject)


  End Sub

  Private Sub InitCheckBox()

  End Sub

  ''' <summary>
  ''' Returns the checklist item whose Value, read as an integer, equals the category; Nothing when
  ''' no item matches.
  ''' </summary>
  Private Function GetItem(Value As TableCategory) As DevExpress.XtraEditors.Controls.CheckedListBoxItem
    Return dx_clb_Options.Items.Where(Function(o) CInt(o.Value) = Value).Select(Function(o) o).FirstOrDefault
  End Function

  ''' <summary>
  ''' Checking a category marks every grid row of that category Import, and unchecking marks them
  ''' Ignore. Categories depend on others: Transactions needs Basics and Contacts, and Contacts
  ''' needs Basics. Checking a dependent therefore checks its parents and disables them, and
  ''' unchecking it unchecks and re-enables them.
  ''' </summary>
  Private Sub CheckedListBoxControl1_ItemCheck(sender As Object,
                                               e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles _
                                                 dx_clb_Options.ItemCheck
    Dim itm As ListBoxItem = dx_clb_Options.Items(e.Index)

    Dim vidx = CType(itm.Value, TableCategory)
    ' Rows are changed in place in the bound list, and RefreshData then redraws the view.
    Dim Categories = DirectCast(GridControl.DataSource, List(Of dummy)).Where(Function(o) o.Category = vidx).Select(
      Function(o) o).ToList()
    For Each Category In Categories
      If e.State = CheckState.Checked Then
        Category.Action = SyncAction.Import
      Else
        Category.Action = SyncAction.Ignore
      End If
    Next

    GridView.RefreshData()

    Dim Parent_Tables_Levels As TableCategory() = {}
    Select Case vidx
      Case TableCategory.Transactions
        Parent_Tables_Levels = {TableCategory.Basics, TableCategory.Contacts}

      Case TableCategory.Contacts
        Parent_Tables_Levels = {TableCategory.Basics}

    End Select

    If (e.State = CheckState.Checked) Then
      For Each Level In Parent_Tables_Levels
        Dim item As DevExpress.XtraEditors.Controls.CheckedListBoxItem = GetItem(Level)
        With item
          .CheckState = CheckState.Checked
          .Enabled = False
        End With
      Next
    Else
      For Each Level In Parent_Tables_Levels
        Dim item As DevExpress.XtraEditors.Controls.CheckedListBoxItem = GetItem(Level)
        With item
          .CheckState = CheckState.Unchecked
          .Enabled = True
        End With
      Next
    End If

    ' Counted after the parent adjustments above, so items checked automatically also enable Next.
    dx_wp_Tables.AllowNext = (dx_clb_Options.Items.Where(Function(o) o.CheckState = CheckState.Checked).Count <> 0)

  End Sub

  ''' <summary>
  ''' Per-page setup on arrival: the tables page disables Back, the completion page gets its summary
  ''' text, and the connection page sets the credential boxes from the saved setting.
  ''' </summary>
  Private Sub WizardControl_SelectedPageChanged(sender As Object, e As DevExpress.XtraWizard.WizardPageChangedEventArgs) Handles WizardControl.SelectedPageChanged

    Select Case e.Page.Name
      Case dx_wp_Tables.Name

        e.Page.AllowBack = False
      Case dx_wp_Completion.Name
        ' Placeholder 0 is a line feed, 1 the page's own text, 2 and 3 the start and current clock
        ' times, 4 and 5 the elapsed minutes and seconds; 6 and 7 are passed as 0.
        dx_wp_Completion.FinishText = String.Format("{1} σε {4} λεπτά και {5} δευτερόλεπτα ( {2} - {3} ){0}Εισαγωγή : {6}{0}Σφάλματα :{7}", vbLf, dx_wp_Completion.Text, Me.StartTime.ToString("HH:mm:ss"), Date.Now.ToString("HH:mm:ss"),
                                (Date.Now - Me.StartTime).Minutes,
                                (Date.Now - Me.StartTime).Seconds - (Date.Now - Me.StartTime).Minutes * 60, 0, 0)


      Case dx_wp_Connection.Name
        With Option_Authentication
          ' Uses My.Settings.Localy rather than the radio group's current value.
          Me.Text_UserName.Enabled = Not My.Settings.Localy
          Me.Text_Password.Enabled = Not My.Settings.Localy
        End With
    End Select
  End Sub

  ''' <summary>
  ''' On the connection page, Next first proves the server is reachable with a short connect and
  ''' disconnect. On a ConnectionFailureException it shows a flyout and sets e.Handled, so the
  ''' wizard stays on the page. Only after a successful test are both XPO sessions built and
  ''' connected, which sets Schema, and then the title and grid are prepared. On the tables page the
  ''' wizard's own move is suppressed while the migration runs, and the completion page is then
  ''' selected in code.
  ''' </summary>
  Private Sub WizardControl_NextClick(sender As Object, e As WizardCommandButtonClickEventArgs) Handles WizardControl.NextClick
    Dim Localy As Boolean = True

    Select Case e.Page.Name
      Case dx_wp_Connection.Name
        Try
          Cursor = Cursors.WaitCursor


          If Object.Equals(ServerConn, Nothing) Then
            ' This test connection uses a 15-second timeout and the ExecuteAndCaptureSql mode, and
            ' takes its credentials from the text boxes' Text.
            ServerConn = New ServerConnection

            ServerConn.ServerInstance = Cbo_ServerNames.Text
            ServerConn.SqlExecutionModes = SqlExecutionModes.ExecuteAndCaptureSql

            ServerConn.ConnectTimeout = 15
            Select Case CBool(Option_Authentication.EditValue)
              Case False
                ServerConn.LoginSecure = False
                ServerConn.Login = Text_UserName.Text
                ServerConn.Password = Text_Password.Text
              Case Localy
                ServerConn.LoginSecure = True

            End Select

          End If

          ServerConn.Connect()
          ServerConn.Disconnect()

        Catch ConnEx As ConnectionFailureException
          Cursor = Cursors.Default
          e.Handled = True
          Dim s As String = String.Format("{0}{1}",
                                          ConnEx.Message,
                                          If(Not Object.Equals(ConnEx.InnerException, Nothing),
                                              vbLf & ConnEx.InnerException.Message, ""))
          Dim Flyout = New FlyoutAction With {.Caption = "Ελεγχος σύνδεσης", .Description = s}

          Dim flyoutProperties = New FlyoutDialog(Me, Flyout) With {.Text = ConnEx.Message}
          Dim Command As New FlyoutCommand With {.Text = "Εντάξει", .Result = Windows.Forms.DialogResult.Yes}
          Flyout.Commands.Add(Command)
          flyoutProperties.ShowDialog()
          Return

        Finally
          Cursor = Cursors.Default
          ' Runs on success, on failure and on the Return above, so the browse buttons always
          ' build a fresh connection afterwards.
          ServerConn = Nothing

        End Try


        ' Each property builds its session on first access. The source one also sets Schema, which
        ' the title switch and InitializeGrid below read.
        SourceSession.Connect()
        DestinationSession.Connect()


        ' Schema values other than these two leave the window title unchanged.
        Select Case Schema.Schema
          Case dbSchema.Bussiness
            Me.Text = String.Format("Μεταφορά δεδομένων από AlbeMex")
          Case dbSchema.Batman
            Text = String.Format("Μεταφορά δεδομένων από Orbit")
        End Select

        InitializeGrid()
        dx_wp_Tables.AllowNext = (dx_clb_Options.Items.Where(Function(o) o.CheckState = CheckState.Checked).Count <> 0)
      Case dx_wp_Tables.Name
        ' Handled keeps the wizard from changing pages by itself; the page is set in code once
        ' every row has been processed.
        e.Handled = True
        Try
          Me.Cursor = Cursors.WaitCursor

          StartTime = Date.Now

          Dim Tables As List(Of dummy) = DirectCast(GridControl.DataSource, List(Of dummy))

          Dim Transactions() As String

          If Schema.Schema = dbSchema.Batman Then
            Transactions = {"Pelates", "Orders", "Ajenda"}
          ElseIf Schema.Schema = dbSchema.Bussiness Then

          End If

          ' Rows run in grid order, which InitializeGrid sorted by category value and then by
          ' position within the category.
          For Each Row In Tables

            Try
              If Row.Action = SyncAction.Import Then
                ' The list index is also used as the row handle, which matches because the bound
                ' list is in display order and the view's sorting, grouping and filtering are
                ' turned off.
                Dim rowidx As Integer = Tables.IndexOf(Row)
                GridView.MakeRowVisible(rowidx)

                GridView.FocusedRowHandle = rowidx

                Dim TRow As dummy = GridView.GetRow(rowidx)
                If TRow.CleanBefore Then

                End If

                ' Import is shown while MigrateTable runs, and is then replaced by the status
                ' MigrateTable returns.
                TRow.Status = SyncStatus.Import
                TRow.Status = Schema.MigrateTable(Row, SourceSession, DestinationSession, GridControl)
                GridView.RefreshRow(rowidx)

              End If
            Catch ex As Exception
              ' A failure in one table is only written to the debug output, and the loop goes on
              ' with the next row.
              Debug.WriteLine(ex.Message)
            End Try

            ' The Logs folder is created on demand because the StreamWriters in the save methods
            ' need it to exist.
            Dim logsDirectory As String = String.Format("{0}\Logs", Application.StartupPath)
            If Not Directory.Exists(logsDirectory) Then
              Directory.CreateDirectory(logsDirectory)
            End If

            ' Both logs are rewritten after every row, so a run that stops part-way still leaves
            ' the state up to the last finished table. File names carry the minute, so rows
            ' finishing within the same minute overwrite one file and a new minute starts another.
            SaveAsXML(Tables)

            SaveErrorLogs()

          Next
          WizardControl.SelectedPage = dx_wp_Completion

        Catch ex As Exception
          XtraMessageBox.Show(ex.Message)
        Finally
          Me.Cursor = Cursors.Default
        End Try

    End Select


  End Sub

  ''' <summary>
  ''' Serialises the whole grid list with XmlSerializer into Logs under the startup path. The file
  ''' is named source database, target database, then year_month_day_hour_minute. Example: databases
  ''' A and B at 14:05 give A_B_&lt;year&gt;_&lt;month&gt;_&lt;day&gt;_14_05.xml.
  ''' </summary>
  Private Sub SaveAsXML(classics As List(Of dummy))
    Dim xmlFile = String.Format("{0}\Logs\{1}_{2}_{3:yyyy_MM_dd_HH_mm}.xml", Application.StartupPath, SourceSession.Connection.Database, DestinationSession.Connection.Database, Date.Now)
    Dim serializer As New Xml.Serialization.XmlSerializer(GetType(List(Of dummy)))
    Dim writer As New System.IO.StreamWriter(xmlFile)
    serializer.Serialize(writer, classics)
    writer.Close()
  End Sub

  ''' <summary>
  ''' Same naming scheme for Schema.ErrorLogs, with _Errors_ between the two database names.
  ''' </summary>
  Private Sub SaveErrorLogs()
    Dim xmlFile = String.Format("{0}\Logs\{1}_Errors_{2}_{3:yyyy_MM_dd_HH_mm}.xml", Application.StartupPath, SourceSession.Connection.Database, DestinationSession.Connection.Database, Date.Now)
    Dim serializer As New Xml.Serialization.XmlSerializer(GetType(List(Of ErrorLog)))
    Dim writer As New System.IO.StreamWriter(xmlFile)
    serializer.Serialize(writer, Schema.ErrorLogs)
    writer.Close()
  End Sub

  ''' <summary>
  ''' Cancel and Finish both simply close the form.
  ''' </summary>
  Private Sub WizardControl_CancelClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl.CancelClick
    Me.Close()

  End Sub

  Private Sub WizardControl_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl.FinishClick
    Me.Close()
  End Sub
  ''' <summary>
  ''' Builds one row per source table not in Schema.Excluded and classifies it by the schema's
  ''' Basics, Contacts and Transactions lists, checked in that order. Sort is the table's position
  ''' within its list. Action is Import when the checklist item for that category is checked, with
  ''' items 0, 1 and 2 read as Basics, Contacts and Transactions. Tables in none of the lists get
  ''' Category Unknown and are dropped. Example: a table listed third in Contacts, with item 1
  ''' checked, gets Category Contacts, Sort 2 and Action Import.
  ''' </summary>
  Private Function GridRows() As List(Of dummy)
    Dim _ResultSource As List(Of dummy) = (From o As String In SourceTables.Except(Schema.Excluded)
                                           Select New dummy(o) With
                                                  {
                                                    .CleanBefore = False,
                                                    .Status = SyncStatus.StandBy,
                                                    .Sort = IIf(Schema.Basics.Contains(o), Schema.Basics.ToList.IndexOf(o), IIf(Schema.Contacts.Contains(o), Schema.Contacts.ToList.IndexOf(o), IIf(Schema.Transactions.Contains(o), Schema.Transactions.ToList.IndexOf(o), 0))),
                                                    .Action = IIf(dx_clb_Options.Items(0).CheckState = CheckState.Checked AndAlso Schema.Basics.Contains(o), SyncAction.Import, IIf(dx_clb_Options.Items(1).CheckState = CheckState.Checked AndAlso Schema.Contacts.Contains(o), SyncAction.Import, IIf(dx_clb_Options.Items(2).CheckState = CheckState.Checked AndAlso Schema.Transactions.Contains(o), SyncAction.Import, SyncAction.Ignore))),
                                                    .Category = IIf(Schema.Basics.Contains(o), TableCategory.Basics, IIf(Schema.Contacts.Contains(o), TableCategory.Contacts, IIf(Schema.Transactions.Contains(o), TableCategory.Transactions, TableCategory.Unknown)))
                                                 }).ToList
    Return _ResultSource.Where(Function(x) x.Category <> TableCategory.Unknown).ToList
  End Function
  ''' <summary>
  ''' Binds the sorted rows, locks the view against user customisation and makes every configured
  ''' column read-only. Progress becomes a progress bar, and image combos turn Status, Action and
  ''' Category values into resource captions and icons and ID into table captions. Rows, Inserted,
  ''' Existing, Ignored and Errors get sum footers. The lookups by field name rely on the columns
  ''' the view creates from the dummy properties when the source is bound.
  ''' </summary>
  Private Sub InitializeGrid()

    ' Ordered by Category value, then by Sort, the table's position in its schema list.
    Me.GridControl.DataSource = (From x In GridRows
                                 Order By x.Category).ThenBy(Function(y) y.Sort).ToList

    With GridView
      With .OptionsCustomization
        .AllowColumnMoving = False
        .AllowColumnResizing = False
        .AllowFilter = False
        .AllowGroup = False
        .AllowQuickHideColumns = False
        .AllowRowSizing = False
        .AllowSort = False

      End With
      With .OptionsMenu
        .EnableColumnMenu = False
        .EnableFooterMenu = False
        .EnableGroupPanelMenu = False
        .ShowAddNewSummaryItem = DefaultBoolean.False
        .ShowAutoFilterRowItem = False
        .ShowDateTimeGroupIntervalItems = False
        .ShowGroupSortSummaryItems = False
        .ShowGroupSummaryEditorItem = False
        .ShowSplitItem = False

      End With
    End With


    Dim colProgress As GridColumn = GridView.Columns("Progress")
    colProgress.ColumnEdit = New RepositoryItemProgressBar
    CType(colProgress.ColumnEdit, RepositoryItemProgressBar).ShowTitle = True
    colProgress.Caption = "Πρόοδος"


    colProgress.OptionsColumn.AllowEdit = False

    colProgress.OptionsColumn.AllowShowHide = False

    Dim ComboStatus As New RepositoryItemImageComboBox With {.SmallImages = dx_svgic_Status}

    ' Each enum value is also its own image index, so the image collection must hold its images in
    ' enum order.
    For Each value As SyncStatus In [Enum].GetValues(GetType(SyncStatus))
      Dim Status As DevExpress.XtraEditors.Controls.ImageComboBoxItem = New DevExpress.XtraEditors.Controls.ImageComboBoxItem
      With Status
        .Value = value
        ' The caption is looked up by the enum member name; a missing resource entry gives
        ' Nothing.
        .Description = My.Resources.SyncStatus.ResourceManager.GetString(value.ToString)
        .ImageIndex = value
      End With

      ComboStatus.Items.Add(Status)
    Next

    Dim colStatus As GridColumn = GridView.Columns("Status")
    With colStatus
      .Caption = "Κατάσταση"
      .ColumnEdit = ComboStatus
      .Width = 100
      .OptionsColumn.FixedWidth = True
      .OptionsColumn.AllowSize = False
      .OptionsColumn.AllowEdit = False
      .OptionsColumn.AllowShowHide = False
    End With

    Dim ComboTables As New RepositoryItemImageComboBox
    Select Case Schema.Schema
      Case dbSchema.Bussiness
        ' One item per grid row, keyed by the row's ID (the table name); a missing resource
        ' caption falls back to the raw name.
        For I As Integer = 0 To GridView.RowCount - 1
          Dim Table As New DevExpress.XtraEditors.Controls.ImageComboBoxItem
          With Table
            .Value = GridView.GetRowCellValue(I, "ID")
            Dim sDescription As String = My.Resources.BusinessTables.ResourceManager.GetString(.Value.ToString)
            If sDescription IsNot Nothing Then
              .Description = sDescription
            Else
              .Description = .Value.ToString
            End If
          End With
          ComboTables.Items.Add(Table)
        Next
      Case dbSchema.Batman

        For I As Integer = 0 To GridView.RowCount - 1
          Dim Table As New DevExpress.XtraEditors.Controls.ImageComboBoxItem
          With Table
            .Value = GridView.GetRowCellValue(I, "ID")

            Dim sDescription As String = My.Resources.OrbitTables.ResourceManager.GetString(.Value.ToString)
            If sDescription IsNot Nothing Then
              .Description = sDescription
            Else
              .Description = .Value.ToString
            End If
          End With

          ComboTables.Items.Add(Table)
        Next
    End Select

    Dim colTable As GridColumn = GridView.Columns("ID")
    With colTable
      .ColumnEdit = ComboTables
      .Width = 135
      .Caption = "Πίνακας"
      .OptionsColumn.FixedWidth = True
      .OptionsColumn.AllowSize = False

      .OptionsColumn.AllowEdit = False
      .OptionsColumn.AllowShowHide = False
    End With

    Dim colRows As GridColumn = GridView.Columns("Rows")
    With colRows
      .Caption = "Εγγραφές"
      .Width = 50
      .OptionsColumn.FixedWidth = True
      .OptionsColumn.AllowSize = False

      .OptionsColumn.AllowEdit = False
      .OptionsColumn.AllowShowHide = False
      .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem With {.FieldName = .FieldName, .SummaryType = DevExpress.Data.SummaryItemType.Sum})

    End With

    Dim colinserted As GridColumn = GridView.Columns("Inserted")
    With colinserted
      .Caption = "Εισαγωγή"

      .ImageAlignment = StringAlignment.Center
      .Width = 50
      .OptionsColumn.FixedWidth = True
      .OptionsColumn.AllowSize = False
      .OptionsColumn.ShowCaption = True

      .OptionsColumn.AllowEdit = False

      .OptionsColumn.AllowShowHide = False
      .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem With {.FieldName = .FieldName, .SummaryType = DevExpress.Data.SummaryItemType.Sum})

    End With

    Dim ComboAction As New RepositoryItemImageComboBox With {.SmallImages = dx_svgic_Action}


    For Each value As SyncAction In [Enum].GetValues(GetType(SyncAction))
      Dim Action As DevExpress.XtraEditors.Controls.ImageComboBoxItem = New DevExpress.XtraEditors.Controls.ImageComboBoxItem
      With Action
        .Value = value
        .Description = My.Resources.SyncAction.ResourceManager.GetString(value.ToString)
        .ImageIndex = value
      End With
      ComboAction.Items.Add(Action)
    Next

    Dim colAction As GridColumn = GridView.Columns("Action")
    With colAction
      .VisibleIndex = 2
      .UnboundType = DevExpress.Data.UnboundColumnType.Integer

      .Caption = "Ενέργεια"
      .ColumnEdit = ComboAction
      .Width = 100
      .OptionsColumn.FixedWidth = True
      .OptionsColumn.AllowSize = False
      .OptionsColumn.ShowCaption = True
      .OptionsColumn.AllowEdit = False
      .OptionsColumn.AllowShowHide = False
    End With

    Dim ComboCategories As New RepositoryItemImageComboBox With {.SmallImages = dx_svgic_TableCategories}


    For Each value As TableCategory In [Enum].GetValues(GetType(TableCategory))
      Dim Action As DevExpress.XtraEditors.Controls.ImageComboBoxItem = New DevExpress.XtraEditors.Controls.ImageComboBoxItem
      With Action
        .Value = value
        .Description = My.Resources.TableCategories.ResourceManager.GetString(value.ToString)
        .ImageIndex = value
      End With
      ComboCategories.Items.Add(Action)
    Next

    Dim colCategory As GridColumn = GridView.Columns("Category")
    With colCategory
      .VisibleIndex = 0
      .UnboundType = DevExpress.Data.UnboundColumnType.Integer

      .Caption = "Κατηγορίες"
      .ColumnEdit = ComboCategories
      .Width = 100
      .OptionsColumn.FixedWidth = True
      .OptionsColumn.AllowSize = False
      .OptionsColumn.ShowCaption = True
      .OptionsColumn.AllowEdit = False
      .OptionsColumn.AllowShowHide = False
    End With

    ' Sort is used only to order the rows and stays hidden.
    Dim colSort As GridColumn = GridView.Columns("Sort")
    With colSort
      .Visible = False
    End With

    ' Cell editing is off for CleanBefore; GridView_Click toggles it instead.
    Dim colCleanBefore As GridColumn = GridView.Columns("CleanBefore")
    With colCleanBefore
      .Visible = True
      .VisibleIndex = 7
      .Caption = "Κ"
      .Width = 25
      .OptionsColumn.FixedWidth = True
      .OptionsColumn.AllowSize = False
      .OptionsColumn.ShowCaption = True
      .OptionsColumn.AllowEdit = False
      .OptionsColumn.AllowShowHide = False

    End With

    Dim colExisting As GridColumn = GridView.Columns("Existing")

    With colExisting
      .Visible = True
      .VisibleIndex = 8

      .Caption = "Υ"
      .Width = 40
      .OptionsColumn.FixedWidth = True
      .OptionsColumn.AllowSize = False
      .OptionsColumn.ShowCaption = True
      .OptionsColumn.AllowEdit = False
      .OptionsColumn.AllowShowHide = False
      .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem With {.FieldName = .FieldName, .SummaryType = DevExpress.Data.SummaryItemType.Sum})
    End With


    Dim colIgnored As GridColumn = GridView.Columns("Ignored")

    With colIgnored
      .Visible = True
      .VisibleIndex = 9

      .Caption = "-"
      .Width = 40
      .OptionsColumn.FixedWidth = True
      .OptionsColumn.AllowSize = False
      .OptionsColumn.ShowCaption = True
      .OptionsColumn.AllowEdit = False
      .OptionsColumn.AllowShowHide = False
      .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem With {.FieldName = .FieldName, .SummaryType = DevExpress.Data.SummaryItemType.Sum})
    End With

    Dim colErrors As GridColumn = GridView.Columns("Errors")

    With colErrors
      .Visible = True
      .VisibleIndex = 10

      .Caption = "Σ"
      .Width = 40
      .OptionsColumn.FixedWidth = True
      .OptionsColumn.AllowSize = False
      .OptionsColumn.ShowCaption = True
      .OptionsColumn.AllowEdit = False
      .OptionsColumn.AllowShowHide = False
      .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem With {.FieldName = .FieldName, .SummaryType = DevExpress.Data.SummaryItemType.Sum})
    End With

  End Sub


End Class

#Region "Data Layers"
Partial Public Class frmMain
  ''' <summary>
  ''' Built on first access and then cached. It reads the source database's tables and picks Schema:
  ''' UltraSchema if a CNT table exists, otherwise OrbitSchema. It then creates a runtime XPO class
  ''' for each table not in Schema.ExcludedFromSchema, so that GetTable can load collections by
  ''' table name. AutoCreateOption.None keeps XPO from changing the source database.
  ''' </summary>
  Private ReadOnly Property SourceSession() As oUnitOfWork
    Get
      If _SourceSession Is Nothing Then

        Dim Cnnstr As String = GetCnnString(Cbo_Source)
        Dim SourceDbDataStore As DevExpress.Xpo.DB.ConnectionProviderSql = DirectCast(XpoDefault.GetConnectionProvider(Cnnstr, DevExpress.Xpo.DB.AutoCreateOption.None), DevExpress.Xpo.DB.ConnectionProviderSql)

        ' False leaves views out; GridRows builds the grid from this list.
        SourceTables = SourceDbDataStore.GetStorageTablesList(False)

        If SourceTables.Contains("CNT") Then
          Schema = New UltraSchema
        ElseIf SourceTables.Contains("Pelates") Then
          Schema = New OrbitSchema
        Else
          Schema = New OrbitSchema
        End If


        Dim SourceXPDictionary As DevExpress.Xpo.Metadata.XPDictionary = New DevExpress.Xpo.Metadata.ReflectionDictionary

        ' AddClass returns Nothing for tables it cannot map, so some listed tables end up with no
        ' class.
        For Each tableName In SourceTables
          If Not Schema.ExcludedFromSchema.Contains(tableName) Then
            Dim table() As DevExpress.Xpo.DB.DBTable = SourceDbDataStore.GetStorageTables({tableName})
            Call AddClass(SourceXPDictionary, table(0))

          End If

        Next


        Dim SourceDataLayer As New DevExpress.Xpo.SimpleDataLayer(SourceXPDictionary, SourceDbDataStore)

        _SourceSession = New oUnitOfWork(SourceDataLayer, LogMode.None, "dbMigration", False, False, DevExpress.Xpo.LockingOption.None, DevExpress.Xpo.OptimisticLockingReadBehavior.Default)

      End If
      Return _SourceSession
    End Get
  End Property


  ''' <summary>
  ''' Built once on first access from the target combo. AutoCreateOption.DatabaseAndSchema lets XPO
  ''' create the database and tables. UpdateSchema then creates or extends tables for the persistent
  ''' classes in the loaded assembly. Failures only reach the debug output; if one happens before
  ''' the session is assigned, the field stays Nothing and the next access tries again.
  ''' </summary>
  Private ReadOnly Property DestinationSession() As oUnitOfWork
    Get
      If _DestinationSession Is Nothing Then

        Try
          Me.Cursor = Cursors.WaitCursor
          Dim Cnnstr As String = GetCnnString(Cbo_Target)
          Dim Target As DevExpress.Xpo.DB.ConnectionProviderSql = DirectCast(XpoDefault.GetConnectionProvider(Cnnstr, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema), DevExpress.Xpo.DB.ConnectionProviderSql)

          DestinationTables = Target.GetStorageTablesList(False)
          Dim DestinationDataLayer As New DevExpress.Xpo.SimpleDataLayer(Target)

          _DestinationSession = New oUnitOfWork(DestinationDataLayer, LogMode.None, "dbMigration", False, True, DevExpress.Xpo.LockingOption.None, DevExpress.Xpo.OptimisticLockingReadBehavior.Default)

          Dim Assembly As Reflection.Assembly = Reflection.Assembly.Load("NortaVan.Data.PersistentObjects")
          _DestinationSession.UpdateSchema(Assembly)
          Me.Cursor = Cursors.Default
        Catch ex As Exception
          System.Diagnostics.Debug.WriteLine(ex.Message)
        Finally
          Me.Cursor = Cursors.Default
        End Try

      End If
      Return _DestinationSession
    End Get
  End Property

  ''' <summary>
  ''' Resolves the class registered in the session's dictionary under the given name, loads all its
  ''' objects and returns the collection; when no class resolves, Nothing is returned. AddClass
  ''' registers names with dots turned into underscores, so the name passed here must be in that
  ''' form.
  ''' </summary>
  Private Function GetTable(ByVal Session As DevExpress.Xpo.Session, ByVal TableName As String) As DevExpress.Xpo.XPCollection
    Dim Collection As DevExpress.Xpo.XPCollection = Nothing

    Try
      Dim Type As DevExpress.Xpo.Metadata.XPClassInfo = Session.GetClassInfo(Nothing, TableName)

      Collection = New DevExpress.Xpo.XPCollection(Session, Type)
      ' Reload fetches the objects now rather than on first enumeration.
      Collection.Reload()

    Catch ex As DevExpress.Xpo.Exceptions.CannotResolveClassInfoException


    End Try

    Return Collection
  End Function
  Public Shared Function AddClass(dict As DevExpress.Xpo.Metadata.XPDictionary, table As DevExpress.Xpo.DB.DBTable) As DevExpress.Xpo.Metadata.XPClassInfo
    If table.Name.Contains("_") Then Return Nothing
    If Object.Equals(table.PrimaryKey, Nothing) Then Return Nothing
    If table.PrimaryKey.Columns.Count > 1 Then Return Nothing
    ' The class name replaces dots with underscores, while the PersistentAttribute keeps the real
    ' table name for the database mapping.
    Dim ClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = dict.CreateClass(dict.GetClassInfo(GetType(BasePersistentClass)), table.Name.Replace("."c, "_"c))
    ClassInfo.AddAttribute(New DevExpress.Xpo.PersistentAttribute(table.Name))

    Dim pkDataType As DevExpress.Xpo.DB.DBColumnType = table.GetColumn(table.PrimaryKey.Columns(0)).ColumnType

    ClassInfo.CreateMember(table.PrimaryKey.Columns(0), DevExpress.Xpo.DB.DBColumn.GetType(pkDataType), New Attribute() {New DevExpress.Xpo.KeyAttribute(IsAutoGenerationSupported(pkDataType))})

    For Each column In table.Columns
      If column.IsKey = True Then Continue For
      If column.ColumnType = DevExpress.Xpo.DB.DBColumnType.Unknown Then Continue For

      ClassInfo.CreateMember(column.Name, DevExpress.Xpo.DB.DBColumn.GetType(column.ColumnType))

    Next
    Return ClassInfo
  End Function
  Private Shared Function IsAutoGenerationSupported(ByVal type As DevExpress.Xpo.DB.DBColumnType) As Boolean
    Select Case type
      Case DevExpress.Xpo.DB.DBColumnType.Guid, DevExpress.Xpo.DB.DBColumnType.Int16, DevExpress.Xpo.DB.DBColumnType.Int32
        Return True
    End Select
    Return False
  End Function
End Class
#End Region


Partial Public Class frmMain

  ''' <summary>
  ''' Backing fields for the lazy session properties; Nothing until first access.
  ''' </summary>
  Dim _SourceSession As oUnitOfWork
  Dim _DestinationSession As oUnitOfWork

  ''' <summary>
  ''' Table names read from each database by the session getters.
  ''' </summary>
  Dim SourceTables() As String
  Dim DestinationTables() As String
  Dim tmp() As String = {"_Check_CARPETS_STATE", "_Check_CarpetsCost", "_Check_ct", "_CHECK_PIVOT_SERVICES", "_CHECK_REQUESTED_SERVICES", "_Check_ServicesCost", "_iCounters"}


  Sub New()
    InitializeComponent()

  End Sub


  ''' <summary>
  ''' Fills the years combo from the current year down to twenty years earlier, newest first: year Y
  ''' gives Y, Y-1 … Y-20, 21 entries.
  ''' </summary>
  Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Dim i As Integer = Today.Year
    Dim Last As Integer = Today.Year - 20

    For y As Integer = i To Last Step -1

      dx_ccbe_Years.Properties.Items.Add(y)
    Next

    ' Attached in code because the handler has no Handles clause.
    AddHandler dx_tgsw_CleanBefore.Toggled, AddressOf Me.dx_tgsw_CleanBefore_Toggled

  End Sub


  ''' <summary>
  ''' Toggles CleanBefore when a click lands on that cell, since cell editing is off for the column.
  ''' The hit row handle indexes the bound list directly, which matches while the view stays
  ''' unsorted and ungrouped.
  ''' </summary>
  Private Sub GridView_Click(sender As Object, e As EventArgs) Handles GridView.Click
    Dim mea As DevExpress.Utils.DXMouseEventArgs = DirectCast(e, DevExpress.Utils.DXMouseEventArgs)
    Dim ht As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = GridView.CalcHitInfo(mea.Location)

    If ht.InRowCell AndAlso ht.Column.FieldName = "CleanBefore" Then
      Dim _dummy As dummy = CType(GridControl.DataSource, List(Of dummy))(ht.RowHandle)
      _dummy.CleanBefore = Not _dummy.CleanBefore
      GridView.UpdateCurrentRow()

    End If

  End Sub

  Private Sub CheckedComboBoxEdit2_Popup(sender As Object, e As EventArgs) Handles dx_ccbe_Years.Popup

  End Sub

  ''' <summary>
  ''' Saves My.Settings each time the switch is flipped.
  ''' </summary>
  Private Sub dx_tgsw_CleanBefore_Toggled(sender As Object, e As EventArgs)
    My.Settings.Save()
  End Sub

End Class
