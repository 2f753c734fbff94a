' Handles the carpet rows grid and the header lookups of the receipt editor. Clicks on the grid's
' navigator are intercepted: Append opens a quick-entry dialog and imports carpets, and Remove
' deletes the selected Incoming rows after a confirmation. Both are refused once the invoice's
' PRINTED flag is set. Picking a customer copies its pricelist and discount into the receipt, and
' picking a pricelist reprices the grid's rows. Each control is fetched by name from the editor's
' layout control every time it is accessed.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Base
Imports NortaVan.Core.General
Imports NortaVan.Services.SmsClient
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraScheduler.Reporting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.BandedGrid


Namespace Helpers.RecordEditors

    Partial Public Class Receipt
        Inherits RecordEditorHelper


        Private Sub EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs)

            ' Every button's default action is suppressed, including buttons not matched below, so
            ' only Append and Remove do anything.
            e.Handled = True

            Select Case e.Button.ButtonType
                Case NavigatorButtonType.Append
                    If CType(Datasource, Invoice).PRINTED = True Then
                        UiHelper.ShowMessageBox("Προσθήκη είδους", "Το παραστατικό έχει εκτυπωθεί . Δεν είναι δυνατή η μεταβολή του", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If

                    ' The dialog's second child control is cast to uc_QuickEntry and given the
                    ' editor's datasource before the dialog opens.
                    With CType(AddCarpets.Controls(1), uc_QuickEntry)
                        .Assign(Editor.Datasource)
                    End With

                    Select Case (AddCarpets.ShowDialog())
                        Case DialogResult.OK
                            ' Pending binding edits are committed first, so ImportCarpets runs
                            ' against the current values. Cancel leaves everything unchanged.
                            Editor.BindingContext(Datasource).EndCurrentEdit()
                            ImportCarpets()
                        Case DialogResult.Cancel
                    End Select
                Case NavigatorButtonType.Remove

                    If CType(Datasource, Invoice).PRINTED = True Then
                        UiHelper.ShowMessageBox("Διαγραφή είδους", "Το παραστατικό έχει εκτυπωθεί . Δεν είναι δυνατή η μεταβολή του", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return
                    End If

                    With BandedView
                        ' The selection count picks the path: zero does nothing, one asks about
                        ' that carpet by code, and more than one asks once for the whole batch.
                        Select Case .SelectedRowsCount

                            Case 0

                            Case 1
                                ' The single-row path deletes the focused row.
                                Dim cdc = CType(.GetRow(.FocusedRowHandle), Data.PersistentObjects.Model.Incoming)
                                Dim msg As String = String.Format("Θέλετε να διαγράψετε το χαλί με κωδικό {0} από το δελτίο ?", cdc.Carpet.Code)
                                If UiHelper.ShowMessageBox("Διαγραφή είδους από δελτίο", msg, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                                    Try
                                        ' Repainting is suspended while the object is deleted. The
                                        ' Finally block ends the update even when Delete throws,
                                        ' and the error is shown instead of being raised.
                                        .GridControl.BeginUpdate()
                                        cdc.Delete()

                                    Catch ex As Exception
                                        UiHelper.ShowMessageBox("Διαγραφή είδους από δελτίο", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Finally
                                        .GridControl.EndUpdate()
                                    End Try

                                End If
                            Case Else
                                Dim msg As String = String.Format("Θέλετε να διαγράψετε {0} είδη από το δελτίο ?", .SelectedRowsCount)
                                If UiHelper.ShowMessageBox("Διαγραφή ειδών από δελτίο", msg, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then
                                    Dim src() As Integer = .GetSelectedRows()
                                    ' Handles are deleted from highest to lowest, so removing a
                                    ' row does not shift the handles still waiting. For example,
                                    ' the selection 2, 5, 7 is deleted as 7, 5, 2.
                                    Dim lst = src.OrderByDescending(Function(x) x).ToList()
                                    Dim ScreenHandle As IOverlaySplashScreenHandle = Nothing
                                    Try
                                        ' An overlay covers the grid during the batch. It stays
                                        ' Nothing if showing it fails.
                                        ScreenHandle = SplashScreenManager.ShowOverlayForm(.GridControl)
                                        .GridControl.BeginUpdate()
                                        For Each intID In lst
                                            Dim cdc = CType(.GetRow(intID), Data.PersistentObjects.Model.Incoming)
                                            cdc.Delete()
                                        Next

                                    Catch ex As Exception
                                        ' The overlay is closed before the error box so that it
                                        ' does not cover the message.
                                        SplashScreenManager.CloseOverlayForm(ScreenHandle)
                                        UiHelper.ShowMessageBox("Διαγραφή είδους από δελτίο", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Finally
                                        .GridControl.EndUpdate()
                                        SplashScreenManager.CloseOverlayForm(ScreenHandle)
                                    End Try
                                End If

                        End Select
                    End With

            End Select

        End Sub

        ''' <summary>
        ''' Typed as Receipt, but the navigator handler casts it to Invoice to read PRINTED.
        ''' </summary>
        Private ReadOnly Property Datasource As Data.PersistentObjects.Model.Receipt
            Get
                Return Editor.Datasource
            End Get
        End Property

        Private ReadOnly Property gle_Type As oGridLookupEdit
            Get
                ' Looked up by name on each access. CType throws if the control exists but is not
                ' an oGridLookupEdit.
                Return CType(Editor.LayoutControl.Controls("Invoices_TYPE"), oGridLookupEdit)
            End Get
        End Property

        Private ReadOnly Property gle_Publisher As oGridLookupEdit
            Get
                ' The customer lookup lives in the layout under the name Invoices_ACCEPTER.
                Return CType(Editor.LayoutControl.Controls("Invoices_ACCEPTER"), oGridLookupEdit)
            End Get
        End Property

        ''' <summary>
        ''' Each time the popup opens, it is fixed to the editor's width and 200 pixels high, and
        ''' the display member's column is moved to first position.
        ''' </summary>
        Private Sub gle_Publisher_BeforePopup(sender As Object, e As EventArgs)
            With CType(sender, oGridLookupEdit)
                .SuspendLayout()
                CType(.Properties, RepositoryItemGridLookUpEdit).PopupFormMinSize = New System.Drawing.Size(.Width, 200)
                CType(.Properties, RepositoryItemGridLookUpEdit).PopupFormSize = New System.Drawing.Size(.Width, 200)
                CType(.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns.ColumnByFieldName(.GetDisplayMember()).VisibleIndex = 0
                .ResumeLayout()
            End With

        End Sub


        Private Sub gle_Publisher_EditValueChanged(sender As Object, e As EventArgs)

            ' Reacts only when the user is editing the focused editor. Programmatic EditValue
            ' changes, such as binding loads, do not overwrite the receipt's pricelist or
            ' discount.
            If sender.focused AndAlso CType(sender, TextEdit).IsEditorActive Then

                Dim edit = CType(sender, oGridLookupEdit)

                If Not Equals(edit.EditValue, DBNull.Value) AndAlso
                       TypeOf edit.EditValue Is Data.PersistentObjects.Model.Customer _
                        Then

                    Dim cdc = CType(Editor.Datasource, Data.PersistentObjects.Model.Receipt)
                    ' The customer's pricelist is always copied, even when it is Nothing.
                    cdc.SetMemberValue("Pricelist", CType(edit.EditValue, Data.PersistentObjects.Model.Customer).Pricelist)
                    ' The customer's own discount wins. The region's discount is the fallback, and
                    ' if both are zero the receipt's discount is kept. For example, customer 0 and
                    ' region 5 give 5, while customer 10 gives 10 whatever the region has.
                    If CType(edit.EditValue, Data.PersistentObjects.Model.Customer).Discount > 0 Then
                        cdc.SetMemberValue("Discount", CType(edit.EditValue, Data.PersistentObjects.Model.Customer).Discount)
                    ElseIf CType(edit.EditValue, Data.PersistentObjects.Model.Customer).Region.Discount > 0 Then
                        cdc.SetMemberValue("Discount", CType(edit.EditValue, Data.PersistentObjects.Model.Customer).Region.Discount)
                    End If
                End If

            End If

        End Sub


        Private ReadOnly Property gle_Pricelist As oGridLookupEdit
            Get
                Return CType(Editor.LayoutControl.Controls("Receipts_Pricelist"), oGridLookupEdit)
            End Get
        End Property


        Private Sub gle_Pricelist_EditValueChanged(sender As Object, e As EventArgs)

            ' Same user-edit guard as the customer lookup, so repricing happens only on an
            ' interactive pricelist change.
            If sender.focused AndAlso CType(sender, TextEdit).IsEditorActive Then
                Dim edit = CType(sender, oGridLookupEdit)

                If Not Equals(edit.EditValue, DBNull.Value) AndAlso
                       TypeOf edit.EditValue Is Pricelist _
                        Then
                    Dim cdc = CType(Editor.Datasource, Data.PersistentObjects.Model.Receipt)
                    CalculateRows(edit)

                End If

            End If
        End Sub

        ''' <summary>
        ''' Reprices every grid row against the pricelist now in the given editor. For each carpet
        ''' detail of a row's carpet, it looks for Outgoing records of that carpet whose delivery
        ''' invoice's Parent is this Incoming. The detail is recalculated only when none exist, so
        ''' details with an outgoing record keep their earlier price.
        ''' </summary>
        Private Sub CalculateRows(edit As oGridLookupEdit)


            For ind As Integer = 0 To BandedView.RowCount - 1
                ' Any exception on a row is swallowed, so one failing row does not stop the rest.
                ' The row is still refreshed afterwards.
                Try
                    Dim cdc = CType(BandedView.GetRow(ind), Data.PersistentObjects.Model.Incoming)

                    For Each task In cdc.Carpet.CarpetDetails

                        Dim result = New XPQuery(Of Data.PersistentObjects.Model.Outgoing)(cdc.Session).Where(
                        Function(x) x.Carpet.OID = cdc.Carpet.OID And
                                    CType(x.Delivery, Data.PersistentObjects.Model.Invoice).Parent.Equals(cdc)).ToList

                        If Object.Equals(result, Nothing) OrElse result.Count = 0 Then
                            ' A CarpetInfos is built for the row's carpet and the selected
                            ' pricelist, and it recalculates the single task.
                            With New CarpetInfos(cdc.Carpet, CType(edit.EditValue, Pricelist))
                                .CalculateTask(task, False, CType(edit.EditValue, Pricelist), False)
                            End With
                        End If
                    Next
                Catch ex As Exception
                End Try


                BandedView.RefreshRow(ind)
            Next
        End Sub

        Private ReadOnly Property tgl_PreNumbered As ToggleSwitch
            Get
                ' The pre-numbered switch is fetched by name. CType fails if the control has
                ' another type.
                Return CType(Editor.LayoutControl.Controls("Receipts_PreNumbered"), ToggleSwitch)
            End Get
        End Property


        ''' <summary>
        ''' The carpets' grid of the receipt: the layout's control named Incomings, or Nothing when the
        ''' layout has none.
        ''' </summary>
        Private ReadOnly Property IncomingsGrid As DevExpress.XtraGrid.GridControl
            Get
                Return TryCast(Editor.LayoutControl.Controls("Incomings"), DevExpress.XtraGrid.GridControl)
            End Get
        End Property

        Private ReadOnly Property te_Number As TextEdit
            Get
                ' The receipt number editor is fetched by name. Unlike IncomingsGrid, CType throws
                ' on a control of the wrong type instead of returning Nothing.
                Return CType(Editor.LayoutControl.Controls("Receipts_NUMBER"), TextEdit)

            End Get

        End Property

    End Class

End Namespace
