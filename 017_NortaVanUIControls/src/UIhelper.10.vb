' Handles button clicks and row selections for the placement, license and device pages. Button
' handlers read an integer from the clicked button's Tag and map it to the Buttons enum to pick an
' action. The placement actions go through the uc_Placement control hosted by the page's document,
' using its CurrentShelf and unit of work. Device selection decides, from the device's MultiBranch
' flag, whether to fix the current branch and open the apps screen or to open the branch selection
' screen.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model

Partial Public Class UiHelper

#Region ""

    Private Sub OnScan(sender As Object, e As ButtonEventArgs)
        ' CInt fails if the Tag is not numeric, and a Tag with no matching case does nothing.
        Select Case CType(CInt(CType(e.Button, WindowsUIButton).Tag), Buttons)
            Case Buttons.Search_Carpets
                Dim classInfoBase As XPClassInfo = Nothing
                Dim FullDescription = New FlyoutAction() With {
                           .Caption = $"Επιλογή θέσης"
                       }
                With FullDescription
                    .Commands.Add(FlyoutCommand.OK)
                    .Commands.Add(FlyoutCommand.Cancel)

                    Try
                        ' The Shelf class metadata tells the flyout which objects to list for
                        ' picking.
                        classInfoBase = dbHelper.ClassInfos(NameOf(Shelf))

                        Using form = New uc_Placement.FlyoutIndex(classInfoBase, FullDescription)
                            form.ShowDialog()

                            ' A shelf is applied only when a row is focused and the user confirmed
                            ' with OK.
                            If Not Equals(form.GridView.GetFocusedRow(), Nothing) AndAlso form.DialogResult = DialogResult.OK Then
                                Dim ctl As uc_Placement = _CarpetPlacement.Document.Control

                                ctl.CurrentShelf = CType(form.GridView.GetFocusedRow(), Shelf)
                                ' The subtitle shows the chosen shelf's CODE, so it follows each
                                ' new pick.
                                _CarpetPlacement.Subtitle = $"Τοποθέτηση ειδών : Θέση {ctl.CurrentShelf.CODE}"

                                ctl = Nothing
                            End If
                        End Using
                    Catch ex As Exception
                        ' Any failure while loading metadata or showing the picker is reported
                        ' through SendError instead of escaping the click handler.
                        SendError("Σφάλμα εφαρμογής", ex)
                    End Try
                End With

            Case Buttons.Reset_Shelf
                Dim FullDescription = New FlyoutAction() With {
                                                                  .Caption = $"Eκκαθάριση θέσης"
                                                              }

                With FullDescription
                    .Commands.Add(FlyoutCommand.OK)
                    .Commands.Add(FlyoutCommand.Cancel)
                    .Description = "Θέλετε να μηδενίσετε το ράφι ?"

                    ' The confirmation dialog's owner is the manager's container, which must be a
                    ' Form for this cast.
                    Using Popup = New FlyoutDialog(CType(Manager.ContainerControl, Form), FullDescription)
                        ' The sender is taken to be the Page whose document hosts the uc_Placement
                        ' control.
                        Dim sc = CType(sender, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page)
                        Dim ctr = CType(sc.Document.Control, uc_Placement)

                        ' AndAlso means the confirmation is not shown when no shelf is current.
                        If Not Equals(ctr.CurrentShelf, Nothing) AndAlso Popup.ShowDialog = DialogResult.OK Then
                            ' The target Shelf is looked up by the key Guid.Empty in the control's
                            ' own unit of work; if it is not found, no rows move.
                            Dim UnAssigned = CType(ctr.uow.GetObjectByKey(GetType(Shelf), Guid.Empty), Shelf)

                            If Not Equals(UnAssigned, Nothing) Then
                                ' Every Carpet bound to the grid is moved to that shelf, with a
                                ' commit after each row.
                                For Each Row As Carpet In CType(ctr.dx_GridControl.DataSource, IEnumerable)
                                    Row.Shelf = UnAssigned
                                    ctr.uow.CommitChanges()
                                Next

                                ' Assigning the same shelf runs the CurrentShelf setter again
                                ' after the moves are saved.
                                ctr.CurrentShelf = ctr.CurrentShelf
                            End If
                        End If
                    End Using
                End With
        End Select
    End Sub

    ''' <summary>
    ''' Only the PrintLicense button is acted on here.
    ''' </summary>
    Private Sub OnSaveLicense(sender As Object, e As ButtonEventArgs)
        Dim btn As Buttons = CType(CInt(CType(e.Button, WindowsUIButton).Tag), Buttons)

        Select Case btn
            Case Buttons.PrintLicense
                Dim ctl As MyNewLicense = _LicensePage.Document.Control

                ctl.PrintLicense()

                ctl = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Row must be a Device. A single-branch device loads its Branch by OID in a fresh unit of work
    ''' and makes it the default current branch.
    ''' </summary>
    Private Sub OnSetDevice2(ByRef Row As XPCustomObject)
        If CType(Row, Device).MultiBranch = False Then
            Dim oReturn = dbHelper.NewUnitOfWork.GetObjectByKey(GetType(Branch), CType(Row, Device).Branch.OID)

            If Not Equals(oReturn, Nothing) Then
                dbHelper.Defaults.CurrentBranch = CType(oReturn, Branch)

                View.ActivateContainer(AppsScreen)
            Else
                ShowMessageBox("Ορισμός τερματικού",
                               "Εχουν βρεθεί παραπάνω από ένα τερματικά με το ίδιο όνομα",
                               MessageBoxButtons.OK,
                               MessageBoxIcon.Exclamation)
            End If
        ElseIf CType(Row, Device).MultiBranch = True Then
            ' A multi-branch device leaves the current branch unset and goes to the branch
            ' selection screen.
            View.ActivateContainer(SharedContainers.BranchScreen)
        End If
    End Sub

    Private Sub OnGetDetails(ByRef Row As XPCustomObject)
    End Sub

#End Region

End Class
