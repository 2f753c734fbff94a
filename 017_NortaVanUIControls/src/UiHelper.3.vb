' Handles navigation and loading events for a tile-based DevExpress WindowsUI view. The
' back-button handler checks the active content container against several page kinds in turn. For
' editor-style pages it flushes bound edits, looks for pending changes in the record's XPO
' session, asks the user whether to save, then commits or drops them. It then returns to the
' parent container and refreshes the parent's grid. The activation handler writes the window
' caption from the licence state. The control-loaded handler enables deferred controls only when
' the application is licensed.
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.Licensing
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraDialogs
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports Babel.Licensing
Imports NortaVan.UI.BaseObjects

Partial Public Class UiHelper

    ''' <summary>
    ''' The checks below run one after another rather than as exclusive branches, and each one reads
    ''' View.ActiveContentContainer again. Setting e.Handled to True stops the view's own back
    ''' navigation, so a block that sets it must activate the target container itself.
    ''' </summary>
    Private Sub View_BackButtonClick(sender As Object, e As BackButtonClickEventArgs)

        ' A route container is left straight away with no save check, and Exit Sub keeps every
        ' later block from running.
        If TypeOf View.ActiveContentContainer Is sg_Routes Then
            e.Handled = True
            Dim xs = CType(View.ActiveContentContainer, sg_Routes)
            xs = Nothing
            View.ActivateContainer(View.ActiveContentContainer.Parent)
            Exit Sub
        End If

        ' When the page being left sits inside a route container, that container's routes are
        ' reloaded first so the list shows any edits made below it.
        If TypeOf View.ActiveContentContainer.Parent Is sg_Routes Then
            Dim xsf = CType(View.ActiveContentContainer.Parent, sg_Routes)
            xsf.Routes.ReloadData()
            xsf = Nothing
        End If


        If Not Equals(View.ActiveDocument, Nothing) Then

            Select Case View.ActiveDocument.Control.Name
                Case "uc_Delivery"

                Case "uc_Receipts"
                    e.Handled = True
                    Dim xc = CType(View.ActiveDocument.Control, uc_Receipts)

                    ' Because of AndAlso, the save prompt appears only when the nested unit of
                    ' work has objects to save. A No answer leaves the changes alone here, and
                    ' Clean(False) is called whatever was chosen. A failed commit is reported and
                    ' the nested changes are dropped.
                    If Not Equals(xc.Datasource, Nothing) Then
                        Dim xX = CType(xc.Datasource.session, DevExpress.Xpo.NestedUnitOfWork)
                        If xX.GetObjectsToSave.Count > 0 AndAlso ShowMessageBox("Αποθήκευση αλλαγών", "Θέλετε να αποθηκεύσετε τις αλλαγές ?", MessageBoxButtons.YesNo, MessageBoxIcon.None) = DialogResult.Yes Then
                            Try
                                xX.CommitChanges()
                            Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                                SendError("Αποθήκευση αλλαγών", ex)
                                xX.DropChanges()
                            Catch ex As Exception
                                SendError("Αποθήκευση αλλαγών", ex)
                                xX.DropChanges()
                            End Try

                        End If
                        xc.Clean(False)
                    End If
                    View.ActivateContainer(View.ActiveContentContainer.Parent)
            End Select

        End If


        ' An index page opened from an editor is detached, and its parent editor has KeepControl
        ' cleared, before the editor block below runs.
        If TypeOf View.ActiveContentContainer Is IndexPage Then
            Dim xp = CType(View.ActiveContentContainer, IndexPage)
            If TypeOf xp.Parent Is EditorPage Then
                CType(xp.Parent, EditorPage).KeepControl = False
                xp.Detach()
            End If
            xp = Nothing
        End If


        If TypeOf View.ActiveContentContainer Is EditorPage Then
            e.Handled = True

            Dim xp = CType(View.ActiveContentContainer, EditorPage)

            ' EndCurrentEdit pushes any value still held in a bound editor into the datasource.
            ' Without it, the last field typed would be missing from GetObjectsToSave and could be
            ' neither saved nor dropped.
            CType(xp, Page).Document.Control.BindingContext(xp.Datasource).EndCurrentEdit()

            ' xIT is typed Object, so members such as Session and OID below are resolved
            ' late-bound at run time.
            Dim xIT As Object = CType(View.ActiveContentContainer, EditorPage).Datasource
            Try

                ' Session kinds are tested in a fixed order: nested unit of work, then
                ' oUnitOfWork, then oSession, then any other XPO Session. If the datasource is
                ' neither IntBase nor XPCustomObject, the CType calls in the ElseIf tests throw,
                ' and the outer Catch reports it.
                If TypeOf xIT Is NortaVan.Data.BaseObjects.Model.IntBase AndAlso TypeOf xIT.Session Is DevExpress.Xpo.NestedUnitOfWork Then

                    Dim xX = CType(CType(xp.Datasource, NortaVan.Data.BaseObjects.Model.IntBase).Session, DevExpress.Xpo.NestedUnitOfWork)
                    ' Yes commits and then runs the OnSaveRecord callback with the record. A
                    ' failed commit is reported and dropped. No drops the pending changes, so the
                    ' parent page sees the last committed state.
                    If xX.GetObjectsToSave.Count > 0 Then
                        Dim xDR As DialogResult = ShowMessageBox("Αποθήκευση αλλαγών", "Θέλετε να αποθηκευτούν οι αλλαγές ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If xDR = Windows.Forms.DialogResult.Yes Then
                            Try
                                xX.CommitChanges()
                                If Not Equals(xp.OnSaveRecord, Nothing) Then
                                    xp.OnSaveRecord.Invoke(xp.Datasource)
                                End If
                            Catch ex As Exception
                                SendError("Αποθήκευση αλλαγών", ex)
                                xX.DropChanges()
                            End Try
                        Else
                            xX.DropChanges()
                        End If
                    End If

                    If TypeOf xp.Parent Is IndexPage Then
                        Dim xi As IndexPage = CType(xp.Parent, IndexPage)

                        ' Every row of the parent index grid is reloaded so it reflects what was
                        ' just committed. Each row must be IntBase, or the loop's implicit cast
                        ' throws into the outer Catch.
                        For Each row As NortaVan.Data.BaseObjects.Model.IntBase In xi.IndexControl.GridControl.DataSource
                            row.Reload()
                        Next

                        xi = Nothing
                        View.ActivateContainer(xp.Parent)
                    ElseIf TypeOf xp.Parent Is EditorPage Then
                        ' When returning to a parent editor, its KeepControl is cleared and this
                        ' page's Parent link is removed before that editor is activated.
                        Dim xParentEditor As EditorPage = CType(xp.Parent, EditorPage)
                        xParentEditor.KeepControl = False
                        xp.Parent = Nothing
                        View.ActivateContainer(xParentEditor)
                    Else
                        View.ActivateContainer(xp.Parent)
                    End If
                ElseIf TypeOf CType(xp.Datasource, XPCustomObject).Session Is oUnitOfWork Then
                    Dim xX = CType(CType(xp.Datasource, XPCustomObject).Session, oUnitOfWork)
                    ' Same prompt, commit and drop sequence as the nested-session branch, here on
                    ' an oUnitOfWork.
                    If xX.GetObjectsToSave.Count > 0 Then
                        Dim xDR As DialogResult = ShowMessageBox("Αποθήκευση αλλαγών", "Θέλετε να αποθηκευτούν οι αλλαγές ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If xDR = Windows.Forms.DialogResult.Yes Then
                            Try
                                xX.CommitChanges()
                                If Not Equals(xp.OnSaveRecord, Nothing) Then xp.OnSaveRecord.Invoke(xp.Datasource)
                            Catch ex As Exception
                                SendError("Αποθήκευση αλλαγών", ex)
                                xX.DropChanges()
                            End Try
                        Else
                            xX.DropChanges()
                        End If
                    End If
                    If TypeOf xp.Parent Is IndexPage Then
                        Dim xI As IndexPage = CType(xp.Parent, IndexPage)

                        Dim xBS As XPBindingSource = xI.Grid.DataSource
                        Dim xC As XPCollection = xBS.DataSource
                        If Equals(xC.Lookup(xIT.OID), Nothing) Then
                            Dim xO = xC.Lookup(xIT.OID)
                            xC.Add(xO)
                            Dim xP1 = xC.IndexOf(xO)
                            CType(xI.Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle = xP1
                        Else
                            ' The grid's collection is searched for the item whose OID member
                            ' equals the edited record's OID. Session.Reload then re-reads that
                            ' item so the focused grid row shows the stored values.
                            Dim xrh As Integer = 0
                            Dim xOID = CType(xIT, XPBaseObject).GetMemberValue("OID")
                            Dim xv = (From i In xC.Cast(Of Object)() Where CType(i, XPBaseObject).GetMemberValue("OID") = xOID Select i).FirstOrDefault
                            xrh = CType(xI.Grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView).GetRowHandle(xC.IndexOf(xv))

                            xC.Session.Reload(xv)
                        End If

                        xI = Nothing


                        View.ActivateContainer(xp.Parent)
                    ElseIf TypeOf xp.Parent Is EditorPage Then
                        Dim xParentEditor As EditorPage = CType(xp.Parent, EditorPage)
                        xParentEditor.KeepControl = False
                        xp.Parent = Nothing
                        View.ActivateContainer(xParentEditor)
                    Else
                        View.ActivateContainer(xp.Parent)
                    End If
                ElseIf TypeOf CType(xp.Datasource, XPCustomObject).Session Is oSession Then
                    Dim xX = CType(CType(xp.Datasource, XPCustomObject).Session, oSession)
                    ' IsNewObject makes the prompt appear even for a new record that has no
                    ' tracked changes yet. Saving goes through Save(GetObjectsToSave()) instead of
                    ' CommitChanges.
                    If xX.IsNewObject(xp.Datasource) OrElse xX.GetObjectsToSave.Count > 0 Then
                        If ShowMessageBox("Αποθήκευση αλλαγών", "Θέλετε να αποθηκευτούν οι αλλαγές ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Try
                                xX.Save(xX.GetObjectsToSave())
                                If Not Equals(xp.OnSaveRecord, Nothing) Then xp.OnSaveRecord.Invoke(xp.Datasource)
                            Catch ex As Exception
                                SendError("Αποθήκευση αλλαγών", ex)
                                xX.DropChanges()
                            End Try
                        Else
                            xX.DropChanges()
                        End If
                    Else
                        ' With nothing to save, OnSaveRecord is still invoked. This differs from
                        ' the unit-of-work branches, which invoke it only after a successful
                        ' commit.
                        If Not Equals(xp.OnSaveRecord, Nothing) Then xp.OnSaveRecord.Invoke(xp.Datasource)
                    End If
                ElseIf TypeOf CType(xp.Datasource, XPCustomObject).Session Is DevExpress.Xpo.Session Then
                    Dim xX = CType(xp.Datasource, XPCustomObject).Session
                    If xX.IsNewObject(xp.Datasource) OrElse xX.GetObjectsToSave.Count > 0 Then
                        If ShowMessageBox("Αποθήκευση αλλαγών", "Θέλετε να αποθηκευτούν οι αλλαγές ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Try
                                xX.Save(xX.GetObjectsToSave())
                                If Not Equals(xp.OnSaveRecord, Nothing) Then xp.OnSaveRecord.Invoke(xp.Datasource)
                            Catch ex As Exception
                                SendError("Αποθήκευση αλλαγών", ex)
                                xX.DropChanges()
                            End Try
                        Else
                            xX.DropChanges()
                        End If
                    Else
                        If Not Equals(xp.OnSaveRecord, Nothing) Then xp.OnSaveRecord.Invoke(xp.Datasource)
                    End If
                End If

            Catch ex As Exception
                SendError("Ελεγχος αποθήκευσης εγγραφής", ex)

            End Try
            xp = Nothing
        End If
        ' Going back from a categories page refreshes the tiles of its parent, which must be an
        ' ItemsWizard or the cast throws. e.Handled is not set, so the view's default back
        ' navigation still happens.
        If TypeOf View.ActiveContentContainer Is CategoriesPage Then
            Dim xp = CType(View.ActiveContentContainer, CategoriesPage)
            CType(xp.Parent, ItemsWizard).UpdateTiles(Nothing)
            xp = Nothing

        End If


        ' The wizard exits in one of three ways. With no pending objects it returns to its parent.
        ' A new Receipt with zero Incomings, or a new Delivery with zero Outgoings, is discarded
        ' silently without a prompt. Otherwise the user is asked to save.
        If TypeOf View.ActiveContentContainer Is ItemsWizard Then
            e.Handled = True
            Dim xp = CType(View.ActiveContentContainer, ItemsWizard)
            Dim xX As oUnitOfWork = CType(xp.Row.Session, oUnitOfWork)
            If xX.GetObjectsToSave.Count = 0 Then
                View.ActivateContainer(xp.Parent)
                Exit Sub
            ElseIf xX.IsNewObject(xp.Row) AndAlso ((TypeOf xp.Row Is Receipt AndAlso CType(xp.Row, Receipt).Incomings.Count = 0) Or (TypeOf xp.Row Is Delivery AndAlso CType(xp.Row, Delivery).Outgoings.Count = 0)) Then
                xX.DropChanges()
                View.ActivateContainer(xp.Parent)
                Exit Sub
            ElseIf xX.GetObjectsToSave.Count > 0 Then
                Dim xDR As DialogResult = ShowMessageBox("Αποθήκευση αλλαγών", "Θέλετε να αποθηκευτούν οι αλλαγές ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If xDR = Windows.Forms.DialogResult.Yes Then
                    Try
                        ' The parent is activated only after a successful commit. On failure the
                        ' changes are dropped and the wizard stays open.
                        xX.CommitChanges()
                        View.ActivateContainer(xp.Parent)
                    Catch ex As Exception
                        SendError("Αποθήκευση αλλαγών", ex)
                        xX.DropChanges()
                    End Try
                Else
                    xX.DropChanges()
                    View.ActivateContainer(xp.Parent)
                End If
            End If
            xp = Nothing
        End If
    End Sub

    Private Sub View_HierarchyChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub FlyoutShown(sender As Object, e As EventArgs)

    End Sub

    Private Shared Sub View_ContentContainerDeactivated(sender As Object, e As ContentContainerEventArgs)

        If TypeOf e.ContentContainer Is DatabasesContainer Then

        End If
    End Sub

    ''' <summary>
    ''' Only the carpet-cleaning screen changes anything here: its activation rewrites the view
    ''' caption from the licence state.
    ''' </summary>
    Private Shared Sub View_ContentContainerActivated(sender As Object, e As ContentContainerEventArgs)
        If TypeOf e.ContentContainer Is CallCenter Then

        ElseIf TypeOf e.ContentContainer Is CarpetCleaningScreen Then
            Try

                Dim xc As CarpetCleaningScreen = CType(e.ContentContainer, CarpetCleaningScreen)

                If Not Equals(LicenseHelper.License, Nothing) Then
                    ' A licence that validates gives a caption of the form "NortaVan <product
                    ' version> (<application version>) - <licensee company>". Format index 0 is
                    ' the product version, 2 is the assembly version and 1 is the company, so the
                    ' placeholders are not in argument order.
                    If BabelLicenseManager.IsValid(xc.Manager.ContainerControl.GetType, xc, LicenseHelper.License) Then
                        With LicenseHelper.License
                            View.Caption = String.Format("NortaVan {0} ({2}) - {1}", .Product.Version, .Licensee.Company, My.Application.Info.Version)
                        End With
                    Else
                        View.Caption = String.Format("NortaVan. Η άδεια χρήσης δεν εχει επαληθευτεί !")
                    End If
                Else
                    ' With no licence object, the caption shows the message of the recorded
                    ' licence exception if there is one. Otherwise it shows a generic not-licensed
                    ' notice.
                    If Not Equals(LicenseHelper.LicenseException, Nothing) Then
                        View.Caption = String.Format("NortaVan . {0} !", LicenseHelper.LicenseException.Message)
                    Else
                        View.Caption = String.Format("NortaVan . Η εφαρμογή δεν είναι αδειοδοτημένη !")
                    End If
                End If
            Catch ex As Exception
                Throw ex
            End Try

        ElseIf TypeOf e.ContentContainer Is Page Then

        End If


    End Sub

    ''' <summary>
    ''' Each deferred-loaded control is enabled only when IsLicensed returns True for the manager's
    ''' container control type. The MyNewLicense control and the controls named dbProfile and
    ''' uc_Login are excluded, so they keep their own Enabled state and stay reachable before a
    ''' licence exists.
    ''' </summary>
    Private Shared Sub View_ControlLoaded(sender As Object, e As DeferredControlLoadEventArgs)
        If e.Control.GetType <> GetType(MyNewLicense) AndAlso e.Control.Name <> "dbProfile" AndAlso e.Control.Name <> "uc_Login" Then
            e.Control.Enabled = BabelLicenseManager.IsLicensed(Manager.ContainerControl.GetType)
        End If
    End Sub

End Class
