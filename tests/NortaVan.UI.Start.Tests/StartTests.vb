Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

''' <summary>
''' The start of the main program without its window: a new SQLite profile, the database created by the update screen
''' when it is missing, the workstation record, and the login of the seeded admin that leads to the home screen.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstRun_CreatesTheDatabase_RegistersTheWorkstation_AndLogsTheSeededAdminIn()
        ' The shell as frmMain builds it: a document manager on the main form with a WindowsUI view.
        Dim form As New DevExpress.XtraEditors.XtraForm
        Dim manager As New DocumentManager With {.ContainerControl = form, .View = New WindowsUIView}
        Dim shell As New UiHelper(manager, Apps.Cleaning, Feature.Invoicing)

        ' A new SQLite profile, as the profiles screen's "Νέα βάση" makes it, for a database that does not exist yet.
        Dim folder = Path.Combine(Path.GetTempPath(), "NortaVanStartTests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Dim profiles = NortaVan.Data.Controler.dbHelper.SharedCollections.dbProfiles
        Dim profile As New dbProfile(profiles.Session) With {.OID = Guid.NewGuid, .Position = profiles.Count, .Description = "Νέα βάση",
            .dbProvider = dbFormat.SQLite, .Database = Path.Combine(folder, "first.db"), .CheckOnStartUp = True, .Security = True}
        profiles.Add(profile)
        profiles.Session.CommitChanges()
        Assert.Throws(Of DevExpress.Xpo.DB.Exceptions.UnableToOpenDatabaseException)(Function() NortaVan.Data.PersistentObjects.dbHelper.Connect(profile))

        ' The start offers to create it: the update screen in its dialog, and its button.
        Dim update As New uc_UpdateSchema(profile, uc_UpdateSchema.UpdateReason.Create)
        Dim dialog As New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(form, New FlyoutAction, update)
        dialog.Controls.Add(update)
        Click(update.Controls.Find("dx_sb_Update", True).Single)

        Assert.True(IO.File.Exists(profile.Database))
        Dim admin = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.Query(Of User).Single(Function(u) u.eMail = "admin@company.example")
        Assert.True(admin.Enabled)
        ' This machine has no workstation record yet, so its editor is open on a new one named after the machine.
        Dim editor = CType(UiHelper.View.ActiveContentContainer, NortaVan.UI.BaseObjects.EditorPage)
        Dim workstation = CType(editor.Datasource, PC)
        Assert.Equal(Environment.MachineName, workstation.DESCRIPTION)
        workstation.Session.CommitChanges()

        ' Connecting again finds the workstation and asks for a login.
        UiHelper.ConnectAndView(profile)
        Assert.Same(UiHelper.SharedContainers.LoginScreen, UiHelper.View.ActiveContentContainer)

        ' The seeded admin's password typed in the login form, then "Είσοδος".
        Dim login As New uc_Login
        CType(login.Controls.Find("dx_te_Password", True).Single, DevExpress.XtraEditors.BaseEdit).EditValue = "CHANGE_ME_PASSWORD"
        Dim enter = AllLinks(login).First(Function(l) CType(l.Tag, DevExpress.Utils.Html.DxHtmlElement).Id = "login")
        Click(enter)

        Assert.Equal(admin.OID, CType(NortaVan.Data.Controler.dbHelper.Defaults.CurrentUser, User).OID)
        Assert.Equal(Environment.MachineName, CType(NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice, PC).DESCRIPTION)
        Assert.Same(UiHelper.AppsScreen, UiHelper.View.ActiveContentContainer)
        Assert.NotEmpty(UiHelper.AppsScreen.Items)
    End Sub

    ''' <summary>A click of the user on a control of a form that is not shown.</summary>
    Private Shared Sub Click(target As Control)
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {args})
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    Private Shared Iterator Function AllLinks(parent As Control) As IEnumerable(Of LinkLabel)
        For Each c As Control In parent.Controls
            If TypeOf c Is LinkLabel Then Yield CType(c, LinkLabel)
            For Each l In AllLinks(c)
                Yield l
            Next
        Next
    End Function

End Class
