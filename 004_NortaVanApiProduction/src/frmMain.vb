' The main window runs a service from a DevExpress Windows UI view and keeps running in the system
' tray. Checking the dashboard's Start toggle connects databaseHelper to the typed SQL Server and
' database, then calls Helper.Initialize with the typed port. Unchecking it disconnects and calls
' Helper.Uninitialize. Two other toggles set the request and result logging flags. Settings are
' saved by the header Save button and on closing, and when AutoStart is set, Load performs the
' same steps as a press of Start.
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraEditors.ButtonPanel
Imports System.Reflection

Public Class frmMain
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Bonus skins are registered before SetSkinStyle so the named skin is among the skins it
        ' can pick.
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        Dim palette As DevExpress.LookAndFeel.UserLookAndFeel = DevExpress.LookAndFeel.UserLookAndFeel.Default
        palette.SetSkinStyle("Metropolis Dark")
        palette.UpdateStyleSettings()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
    End Sub
    Private Sub NotifyIcon_DoubleClick(sender As Object, e As EventArgs) Handles NotifyIcon.DoubleClick
        ' Show must come first because Resize hid the form when it was minimized.
        Me.Show()
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Minimizing hides the form and leaves only the tray icon, with a balloon tip saying the
        ' app still runs in the background.
        If (Me.WindowState = FormWindowState.Minimized) Then
            NotifyIcon.Visible = True
            Me.Hide()
            NotifyIcon.BalloonTipText = "Η εφαρμογή εξακολουθεί να λειτουργεί στο παρασκήνιο"
            NotifyIcon.BalloonTipTitle = "Δεδομένα παραγωγής"
            NotifyIcon.ShowBalloonTip(500)
        End If
    End Sub
    Sub CreateContextMenu()
        ' The tray menu has one Exit item, and its handler closes the form, which runs
        ' frmMain_Closing.
        Dim cm As New ContextMenu()
        Dim m_menuItem As New MenuItem("Exit")
        cm.MenuItems.Add(m_menuItem)
        NotifyIcon.ContextMenu = cm
        AddHandler m_menuItem.Click, AddressOf Me.menuItem_Click
    End Sub
    Private Sub menuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim customaction As MinimizeApplication
        Dim customaction1 As ChangeScreen
        ' Both custom actions are given this form so they can act on it from the view's content
        ' container.
        customaction = New MinimizeApplication(Me)
        customaction1 = New ChangeScreen(Me)
        View.ContentContainerActions.Add(customaction)
        View.ContentContainerActions.Add(customaction1)
        CreateContextMenu()
        If My.Settings.AutoStart Then
            ' Starts the service as a press of Start does.
            Dim start = dx_page_dashboard.Buttons.OfType(Of WindowsUIButton).First(Function(b) CInt(b.GroupIndex) = 0)
            start.Checked = True
            dx_page_dashboard_ButtonChecked(dx_page_dashboard, New ButtonEventArgs(start))
        End If
    End Sub
    Private Sub GroupControl_CustomButtonClick(sender As Object, e As BaseButtonEventArgs) Handles GroupControl.CustomButtonClick
        ' Save, the only header button: the bindings hold the typed server, database and port.
        My.Settings.Save()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.WindowState = FormWindowState.Minimized
    End Sub
    Private Sub frmMain_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The logging toggles only assign My.Settings in memory, so this save is what keeps them
        ' across runs when Save was not pressed. Hiding the icon stops it lingering in the tray
        ' after exit.
        My.Settings.Save()
        NotifyIcon.Visible = False
    End Sub
    Private Sub Check_Results_CheckedChanged(sender As Object, e As EventArgs)
        My.Settings.Save()
    End Sub
    Public Sub ShowNavigationBar()
        ' The view's navigation bar is reached by reflection through a non-public field, so this
        ' depends on the view having a field with exactly this name.
        Dim navBarBootStrapperField As FieldInfo = View.GetType().GetField("navigationBarBootStrapperCore", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim navBarBootStrapperObj As Object = navBarBootStrapperField.GetValue(View)
        Dim showNavBarMethod As MethodInfo = navBarBootStrapperObj.GetType().GetMethod("Show")
        showNavBarMethod.Invoke(navBarBootStrapperObj, Nothing)
    End Sub
    Public Sub HideNavigationBar()
        Dim navBarBootStrapperField As FieldInfo = View.GetType().GetField("navigationBarBootStrapperCore", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim navBarBootStrapperObj As Object = navBarBootStrapperField.GetValue(View)
        Dim hideNavBarMethod As MethodInfo = navBarBootStrapperObj.GetType().GetMethod("Hide")
        hideNavBarMethod.Invoke(navBarBootStrapperObj, Nothing)
    End Sub
    Private Sub dx_page_dashboard_ButtonChecked(sender As Object, e As ButtonEventArgs) Handles dx_page_dashboard.ButtonChecked
        Try
            Dim button As WindowsUIButton = e.Button
            Dim ConnectionString As Object = Nothing
            ' Group index 0 is the Start/Stop toggle, 1 controls request logging and 2 controls
            ' result logging.
            Select Case CInt(button.GroupIndex)
                Case 0
                    Try
                        ' A failure here only shows message 105, and the connect attempt below
                        ' still runs.
                        ConnectionString = DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(txt_Server.Text, txt_Database.Text)
                    Catch ex As Exception
                        XtraMessageBox.Show(ex.Message, "105.Σύνδεση")
                    End Try
                    Try
                        ' The Finally block restores the cursor on every outcome.
                        Cursor = Cursors.WaitCursor
                        ' Helper is initialized only after Connect returns True. CInt throws on a
                        ' non-numeric port, and the general Catch reports that under 104. On
                        ' success the button becomes Stop with image 1, and the inputs are locked
                        ' so the values in use cannot be edited while running.
                        If databaseHelper.Connect(txt_Server.Text, txt_Database.Text) Then
                            Helper.Initialize(CInt(txt_Port.Text))
                            button.Caption = "Stop"
                            button.ImageOptions.SvgImage = SvgImageCollection(1)
                            txt_Server.Enabled = False
                            txt_Database.Enabled = False
                            txt_Port.Enabled = False
                        End If
                    Catch ex As DevExpress.Xpo.DB.Exceptions.UnableToOpenDatabaseException
                        XtraMessageBox.Show(ex.Message, "104.Εκκίνηση υπηρεσίας")
                    Catch ex As DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException
                        XtraMessageBox.Show(ex.Message, "104.Εκκίνηση υπηρεσίας")
                    Catch ex As DevExpress.Xpo.DB.Exceptions.UnableToCreateDBObjectException
                        XtraMessageBox.Show(ex.Message, "104.Εκκίνηση υπηρεσίας")
                    Catch ex As Exception
                        XtraMessageBox.Show(ex.Message, "104.Εκκίνηση υπηρεσίας")
                    Finally
                        Cursor = Cursors.Default
                    End Try
                Case 1
                    My.Settings.LogRequests = button.Checked
                Case 2
                    My.Settings.LogResults = button.Checked
            End Select
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Disconnect runs before Uninitialize. The button returns to Start with image 0, and the
    ''' inputs unlock, only when Uninitialize returns True. Errors show message 102.
    ''' </summary>
    Private Sub dx_page_dashboard_ButtonUnchecked(sender As Object, e As ButtonEventArgs) Handles dx_page_dashboard.ButtonUnchecked
        Dim button As WindowsUIButton = e.Button
        Select Case CInt(button.GroupIndex)
            Case 0
                Try
                    Try
                        Cursor = Cursors.WaitCursor
                        databaseHelper.Disconnect()
                        If Helper.Uninitialize Then
                            button.Caption = "Start"
                            button.ImageOptions.SvgImage = SvgImageCollection(0)
                            txt_Server.Enabled = True
                            txt_Database.Enabled = True
                            txt_Port.Enabled = True
                        End If
                    Catch ex As Exception
                        XtraMessageBox.Show(ex.Message, "102.Τερματισμός υπηρεσίας")
                    Finally
                        Cursor = Cursors.Default
                    End Try
                Catch ex As Exception
                End Try
            Case 1
                My.Settings.LogRequests = button.Checked
            Case 2
                My.Settings.LogResults = button.Checked
        End Select
    End Sub
    Private Sub View_QueryControl(sender As Object, e As QueryControlEventArgs) Handles View.QueryControl
        ' Each time the view asks for content, it gets a new MainDashboard instance.
        e.Control = New Win_Dashboards.MainDashboard()
    End Sub
End Class
