' Connects the application to a database and picks the next screen from how this computer is
' registered. It also lazily builds shared UI pieces. Both ConnectAndView overloads open the
' connection, query device records whose DESCRIPTION equals the computer name, and branch on the
' count. With none, an editor opens to register a new record. With exactly one, the current device
' (and branch, for single-branch devices) is set before a screen is activated. With more than one,
' a warning is shown. Missing-database and schema-mismatch errors offer to build or upgrade the
' schema through a flyout dialog that UpdateSchema returns unshown.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Partial Public Class UiHelper

''' <summary>
''' Creates the flyout panel on first read and keeps it in _PivotPanel, so every later read returns
''' that same instance.
''' </summary>
Protected Friend ReadOnly Property PivotPanel() As oFlyoutPanelControlBase
    Get
        If Not Object.Equals(_PivotPanel, Nothing) Then
            Return _PivotPanel
        Else
            _PivotPanel = New oFlyoutPanelControlBase

            With _PivotPanel

            End With
        End If
        Return _PivotPanel
    End Get
End Property

''' <summary>
''' Returns one shared grid, creating it only on the first call and handing back the cached
''' _SmsCampainGrid afterwards.
''' </summary>
Public Shared Function SmsCampainGrid() As SmsCampainGrid
    If Object.Equals(_SmsCampainGrid, Nothing) Then
        _SmsCampainGrid = New SmsCampainGrid
    End If
    Return _SmsCampainGrid
End Function

#Region "End User Defined Events"

''' <summary>
''' Shows an inline editor for a persistent row, keeping one editor per class metadata rather than
''' one per row.
''' </summary>
Public Shared Sub EditOnFly(ByVal Row As XPCustomObject)
    Dim Edit As oFlyoutEdit = Nothing

    ' Editors are matched on ClassInfo, so two rows of the same class share a single editor, and
    ' the later row's data replaces the earlier one.
    Edit = (From f In FlyoutEdits Where Object.Equals(f.infos, Row.ClassInfo) Select f).FirstOrDefault

    If Object.Equals(Edit, Nothing) Then
        ' The new editor goes into FlyoutEdits so the next row of this class finds it through the
        ' lookup above instead of building another.
        Dim newEdit As oFlyoutEdit = New oFlyoutEdit(Row.ClassInfo, Manager.ContainerControl)
        FlyoutEdits.Add(newEdit)
        Edit = newEdit
    End If

    ' Data is assigned before ShowPopup so the popup opens already showing this row.
    Edit.AssignData(Row)
    Edit.ShowPopup()

End Sub

#End Region

''' <summary>
''' Connects through a stored profile while an overlay covers the container, then routes by the
''' registration count for this computer name.
''' </summary>
Public Shared Sub ConnectAndView(Profile As dbProfile)
    Dim ret As Boolean = True

    Dim Overlay As IOverlaySplashScreenHandle = Nothing
    Try
        ' No Finally block closes the overlay, so each Select branch and each Catch closes the
        ' handle itself before showing any dialog or screen.
        Overlay = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Manager.ContainerControl)

        If NortaVan.Data.PersistentObjects.dbHelper.Connect(Profile, False) = False Then
            SplashScreenManager.CloseOverlayForm(Overlay)
            UiHelper.ShowMessageBox(My.Resources.ConnectToDatabase, "Πρόβλημα κατά την δημιουργία της σύνδεσης")
        End If
        ' The query runs in a fresh unit of work and matches DESCRIPTION by exact equality with
        ' the machine name, so the count is the number of records registered for this machine.
        Dim Pcs = New XPQuery(Of PC)(NortaVan.Data.Controler.dbHelper.NewUnitOfWork()).Where(
     Function(d) d.DESCRIPTION = My.Computer.Name).ToList

        Select Case Pcs.Count
            Case 0

                ' With no record, a new PC is built in its own unit of work, given a Branch loaded
                ' from that same unit and the computer name, then handed to the editor for the
                ' user to complete.
                SplashScreenManager.CloseOverlayForm(Overlay)
                Dim unit As oUnitOfWork = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
                Dim BrHere As Branch = unit.GetObjectByKey(Of Branch)(Guid.Empty)
                Dim newPC As PC = New PC(unit) With {.Branch = BrHere}
                newPC.DESCRIPTION = My.Computer.Name
                Dim device As PC = newPC
                ' Both callbacks are empty lambdas, so nothing else runs here once the editor
                ' closes; the four Boolean flags go straight to ShowEditor.
                Editors.ShowEditor(Databases(), device, Sub()

                                                        End Sub, Sub()

                                                                 End Sub, False, True, False, True)

            Case 1

                Dim loginUsers As XPQuery(Of User) = New XPQuery(Of User)(NortaVan.Data.Controler.dbHelper.NewUnitOfWork())
                ' login is the first enabled Admin. Together with the enabled-count test below,
                ' this means login is skipped only when that admin is the sole enabled user. For
                ' example, two enabled users, one of them an admin, give a count of 2 and lead to
                ' the login screen.
                Dim login As User = loginUsers.FirstOrDefault(Function(i) i.Enabled = True AndAlso i.Role = NortaVan.Core.General.UserRole.Admin)
                If loginUsers.Where(Function(x) x.Enabled = True).Count = 1 AndAlso (Not Object.Equals(login, Nothing)) Then

                    NortaVan.Data.Controler.dbHelper.Defaults.CurrentUser = login

                    ' A single-branch device fixes CurrentBranch to its own Branch and goes
                    ' straight to the apps screen. A multi-branch device leaves CurrentBranch
                    ' unset and opens branch selection.
                    If DirectCast(Pcs.Item(0), Device).MultiBranch = False Then
                        NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice = Pcs.Item(0)

                        NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch = Pcs.Item(0).Branch


                        SplashScreenManager.CloseOverlayForm(Overlay)
                        View.ActivateContainer(AppsScreen)
                    ElseIf DirectCast(Pcs.Item(0), Device).MultiBranch = True Then
                        NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice = Pcs.Item(0)
                        SplashScreenManager.CloseOverlayForm(Overlay)
                        View.ActivateContainer(SharedContainers.BranchScreen)
                    End If
                Else
                    SplashScreenManager.CloseOverlayForm(Overlay)
                    View.ActivateContainer(SharedContainers.LoginScreen())
                End If

            ' Two or more records sharing this computer name cannot be told apart, so only a
            ' warning is shown and no defaults are set.
            Case Else
                SplashScreenManager.CloseOverlayForm(Overlay)

                UiHelper.ShowMessageBox("Ορισμός τερματικού", "Αντιμετωπίστηκε πρόβλημα με τον ορισμό του τερματικού", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Select

    Catch ex As DevExpress.Xpo.DB.Exceptions.UnableToOpenDatabaseException
        SplashScreenManager.CloseOverlayForm(Overlay)
        Dim Rep As Babel.Licensing.Report = Babel.Licensing.Report.FromException(ex, Nothing)
        LogHelper.ErrorLogs.SendError(ex)
        ' The format places the inner exception's message first, then two line feeds, then the
        ' question, because argument 1 precedes argument 0 in the pattern.
        Dim msg As String = String.Format("{1} {0} {0} Θέλετε να δημιουργηθεί βάσης δεδομένων ?",
                              vbLf,
                              ex.InnerException.Message)
        Dim dlg As DialogResult = UiHelper.ShowMessageBox(My.Resources.ConnectToDatabase, msg, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Yes builds the schema dialog in Create mode for the same profile and shows it modally.
        ' No leaves the current screen unchanged.
        If dlg = DialogResult.Yes Then
            UpdateSchema(Profile, uc_UpdateSchema.UpdateReason.Create).ShowDialog()
        End If
    Catch ex As DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException
        SplashScreenManager.CloseOverlayForm(Overlay)

        ' Schema mismatches use the exception's own message and open the dialog in Update mode
        ' instead of Create.
        Dim msg As String = String.Format("{1} {0} {0} Θέλετε να γίνει αναβάθμιση της βάσης δεδομένων ?",
                              vbLf,
                              ex.Message)
        Dim dlg As DialogResult = UiHelper.ShowMessageBox("Ελεγχος βάσης δεδομένων", msg, MessageBoxButtons.YesNo, MessageBoxIcon.Error)

        If dlg = DialogResult.Yes Then
            UpdateSchema(Profile, uc_UpdateSchema.UpdateReason.Update).ShowDialog()

        End If
    Catch ex As DevExpress.Xpo.DB.Exceptions.UnableToCreateDBObjectException
        ' Failures to create database objects are only reported through SendError, with no schema
        ' dialog offered.
        SplashScreenManager.CloseOverlayForm(Overlay)

        UiHelper.SendError(My.Resources.ConnectToDatabase, ex)

    Catch ex As InvalidOperationException
        SplashScreenManager.CloseOverlayForm(Overlay)

        UiHelper.SendError(My.Resources.ConnectToDatabase, ex)

    Catch ex As Exception
        ' Any other exception is also reported through SendError after the overlay closes.
        SplashScreenManager.CloseOverlayForm(Overlay)

        If Not Object.Equals(ex.InnerException, Nothing) Then
            UiHelper.SendError(My.Resources.ConnectToDatabase, ex)
        Else
            UiHelper.SendError(My.Resources.ConnectToDatabase, ex)
        End If


    End Try

End Sub

''' <summary>
''' Connects from a format and a raw connection string, without an overlay and without the
''' single-admin login check. Exceptions outside the listed types propagate to the caller.
''' </summary>
Public Shared Sub ConnectAndView(Format As dbFormat, ConnectionString As String, Optional UseThreadSafe As Boolean = False, Optional CheckForSchema As Boolean = False)
    Dim ret As Boolean = True

    Try
        NortaVan.Data.PersistentObjects.dbHelper.Connect(Format, ConnectionString, UseThreadSafe, CheckForSchema)
        ' This overload queries Device records and then casts the single match to PC to read
        ' MultiBranch.
        Dim Pcs = New XPQuery(Of Device)(NortaVan.Data.Controler.dbHelper.NewUnitOfWork()).Where(
     Function(d) d.DESCRIPTION = My.Computer.Name).ToList

        Select Case Pcs.Count
            Case 0

                Dim unit = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
                Dim BrHere As Branch = unit.GetObjectByKey(Of Branch)(Guid.Empty)

                ' The new Device is created inside the unit of work whose Branch it receives, and
                ' the editor receives it unsaved.
                Editors.ShowEditor(Databases(), New Device(unit) With {.Branch = BrHere, .DESCRIPTION = My.Computer.Name}, Sub()

                                                                                                                    End Sub, Sub()

                                                                                                                             End Sub, False, True, False, True)

            Case 1

                ' Same routing as the profile overload: a single-branch device also sets
                ' CurrentBranch and opens apps, while a multi-branch device opens branch
                ' selection.
                If DirectCast(Pcs.Item(0), PC).MultiBranch = False Then
                    NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice = Pcs.Item(0)

                    NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch = Pcs.Item(0).Branch


                    View.ActivateContainer(AppsScreen)
                ElseIf DirectCast(Pcs.Item(0), PC).MultiBranch = True Then
                    NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice = Pcs.Item(0)

                    View.ActivateContainer(SharedContainers.BranchScreen)
                End If

            Case Else

                UiHelper.ShowMessageBox("Ορισμός τερματικού", "Αντιμετωπίστηκε πρόβλημα με τον ορισμό του τερματικού", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End Select

    Catch ex As DevExpress.Xpo.DB.Exceptions.UnableToOpenDatabaseException

        Dim msg As String = String.Format("{1} {0} {0} Θέλετε να δημιουργηθεί βάσης δεδομένων ?",
                                          vbLf,
                                          ex.InnerException.Message)
        Dim dlg As DialogResult = UiHelper.ShowMessageBox(My.Resources.ConnectToDatabase, msg, MessageBoxButtons.YesNo, MessageBoxIcon.Error)

        If dlg = DialogResult.Yes Then
            ' Here the schema dialog is built from the connection string rather than a profile.
            UpdateSchema(ConnectionString, uc_UpdateSchema.UpdateReason.Create).ShowDialog()
        End If
    Catch ex As DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException

        Dim msg As String = String.Format("{1} {0} {0} Θέλετε να γίνει αναβάθμιση της βάσης δεδομένων ?",
                                              vbLf,
                                              ex.Message)
        Dim dlg As DialogResult = UiHelper.ShowMessageBox("Ελεγχος βάσης δεδομένων", msg, MessageBoxButtons.YesNo, MessageBoxIcon.Error)

        If dlg = DialogResult.Yes Then
            UpdateSchema(ConnectionString, uc_UpdateSchema.UpdateReason.Update).ShowDialog()

        End If
    Catch ex As DevExpress.Xpo.DB.Exceptions.UnableToCreateDBObjectException

        UiHelper.SendError(My.Resources.ConnectToDatabase, ex)

    Catch ex As InvalidOperationException
        UiHelper.SendError(My.Resources.ConnectToDatabase, ex)
    Catch ex As Exception
        Throw ex
    End Try

End Sub

#Region "Static Methods"

''' <summary>
''' Builds, but does not show, a flyout dialog that hosts the schema control; callers call
''' ShowDialog. The caption comes from Reason, and any reason other than Create or Update leaves it
''' empty. The hosted control is 600×240 inside a 620×260 dialog, leaving 20 pixels of extra width
''' and height.
''' </summary>
Private Shared Function UpdateSchema(ByVal Profile As dbProfile, Reason As uc_UpdateSchema.UpdateReason) As FlyoutDialog
    Dim UI As FlyoutDialog = Nothing

    If Object.Equals(UI, Nothing) Then
        Dim TitleText As String = ""

        Select Case Reason
            Case uc_UpdateSchema.UpdateReason.Create
                TitleText = "Δημιουργία βάσης δεδομένων"
            Case uc_UpdateSchema.UpdateReason.Update
                TitleText = "Ενημέρωση βάσης δεδομένων"
        End Select

        Dim FlyoutAction1 As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {
                .Caption = TitleText
            }


        Dim UpdateUI As uc_UpdateSchema = New uc_UpdateSchema(Profile, Reason) With {
                .Size = New System.Drawing.Size(600, 240)
    }

        ' The first entry of Application.OpenForms owns the dialog, so at least one form must be
        ' open when this runs.
        Dim dlg As New FlyoutDialog(Application.OpenForms(0), FlyoutAction1, UpdateUI) With {
                .Size = New System.Drawing.Size(620, 260)
    }
        UI = dlg
    End If

    Return UI
End Function

''' <summary>
''' Connection-string variant of the builder above. No sizes are set, so the control and dialog keep
''' their default sizes.
''' </summary>
Private Shared Function UpdateSchema(ByVal ConnectionString As String, Reason As uc_UpdateSchema.UpdateReason) As FlyoutDialog
    Dim UI As FlyoutDialog = Nothing

    If Object.Equals(UI, Nothing) Then
        Dim TitleText As String = ""

        Select Case Reason
            Case uc_UpdateSchema.UpdateReason.Create
                TitleText = "Δημιουργία βάσης δεδομένων"
            Case uc_UpdateSchema.UpdateReason.Update
                TitleText = "Ενημέρωση βάσης δεδομένων"
        End Select

        Dim FlyoutAction1 As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutAction With {
               .Caption = TitleText
           }

        Dim UpdateUI As uc_UpdateSchema = New uc_UpdateSchema(ConnectionString, Reason)

        Dim dlg As New FlyoutDialog(Application.OpenForms(0), FlyoutAction1, UpdateUI)

        UI = dlg
    End If

    Return UI
End Function

#End Region

#Region ""

''' <summary>
''' Reuses the shared LicenseInfosPage, loads it with App and the requested feature, places it under
''' the given container, then activates it in the view.
''' </summary>
Public Shared Sub ShowActivationPage(ParentContainer As Docking2010.Views.WindowsUI.BaseContentContainer, F As Feature)

    Dim Page As pg_License = LicenseInfosPage
    With Page
        .Assign(App, F)
        .Parent = ParentContainer
    End With
    View.ActivateContainer(Page)

End Sub

#End Region

End Class
