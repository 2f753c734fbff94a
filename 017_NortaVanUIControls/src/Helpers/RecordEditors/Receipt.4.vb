' Handles a service check box being toggled in the receipt grid by adding or removing Task records
' on the focused Incoming's carpet. The check editor's Tag leads to a repository item, and that
' item's Tag is the grid column. The column's Tag holds the Service, and its owner band's Tag
' holds the service type as a number. In the dry-cleaning band, checking a box replaces every
' dry-cleaning task with one new task, and unchecking deletes them all. In other bands, checking
' looks up a Price for the carpet, may prompt the user to create one, and then adds a priced task.
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.UI.BaseObjects.EventArguments

Imports DevExpress.XtraEditors
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Utils
Imports NortaVan.UI.Windows.Forms
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports NortaVan.UI.Controls.SupportForms
Imports DevExpress.XtraLayout
Imports NortaVan.Data.SiorePersistentObjects
Imports NortaVan.Data.BaseObjects
Imports DevExpress.XtraBars.Docking2010.Customization

Namespace Helpers.RecordEditors
	Partial Public Class Receipt
		Inherits NortaVan.UI.BaseObjects.RecordEditorHelper

		Private Sub CheckColumn_EditValueChanged(sender As Object, e As EventArgs)

			Dim edit As CheckEdit = sender

			Dim col As BandedGridColumn = CType(edit.Tag, RepositoryItemCheckEdit).Tag

			' Value changes made while the editor is not focused are ignored, so they never add or
			' delete tasks.
			If edit.Focused = True Then

				Dim inc As Incoming = BandedView.GetFocusedRow
				' The band's Tag is converted through Short to ServiceTypes, so it must hold a
				' value that fits in a Short.
				Select Case DirectCast(CShort(col.OwnerBand.Tag), ServiceTypes)

					Case ServiceTypes.DryCleaning
						If Not edit.Checked Then

							Try
								Editor.FindForm.Cursor = Cursors.WaitCursor
								' Matching tasks are first copied into a list and then deleted
								' from last to first, so deleting does not disturb the collection
								' being queried.
								Dim lst As New List(Of Task)(From c In inc.Carpet.CarpetDetails Where Not Equals(c.Service, Nothing) AndAlso c.Service.ServiceType = ServiceTypes.DryCleaning Select c)

								Dim count As Integer = lst.Count

								For z As Integer = count - 1 To 0 Step -1
									lst.Item(z).Delete()
								Next

							Catch ex As Exception
								ShowMessageBox("Επιλογή εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
							Finally
								Editor.FindForm.Cursor = Cursors.Default
							End Try

						Else

							Try
								Editor.FindForm.Cursor = Cursors.WaitCursor
								Dim svc As Data.PersistentObjects.Model.Service = col.Tag
								' Only a dry-cleaning service column changes anything here; other
								' services under this band leave the carpet untouched.
								If svc.ServiceType = ServiceTypes.DryCleaning Then

									Dim lst As New List(Of Task)(From c In inc.Carpet.CarpetDetails Where Not Equals(c.Service, Nothing) AndAlso c.Service.ServiceType = ServiceTypes.DryCleaning Select c)

									Dim count As Integer = lst.Count

									' Either way the carpet ends with exactly one dry-cleaning
									' task for this column's service; any existing ones are
									' deleted first.
									If count = 0 Then
										' The service is fetched by key through the incoming's
										' unit of work, so the new task refers to an object from
										' the same session as the carpet.
										Dim t1 As New Task(inc.Session, inc.Carpet, CType(inc.Session, oUnitOfWork).GetObjectByKey(svc.ClassInfo, svc.OID))
										inc.Carpet.CarpetDetails.Add(t1)

										Dim ci1 As New CarpetInfos(inc.Carpet)

										' CarpetInfos fills in the new task's figures using the
										' receipt's price list.
										ci1.CalculateTask(t1, False, Datasource.Pricelist, False)
									Else
										For z As Integer = lst.Count - 1 To 0 Step -1
											lst.Item(z).Delete()
										Next
										Dim t2 As New Task(inc.Session, inc.Carpet, CType(inc.Session, oUnitOfWork).GetObjectByKey(svc.ClassInfo, svc.OID))
										inc.Carpet.CarpetDetails.Add(t2)

										Dim ci As New CarpetInfos(inc.Carpet)
										ci.CalculateTask(t2, False, Datasource.Pricelist, False)
									End If

									BandedView.RefreshRow(BandedView.FocusedRowHandle)
								End If


							Catch ex As Exception
								ShowMessageBox("Επιλογή εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)

							Finally
								Editor.FindForm.Cursor = Cursors.Default
							End Try

						End If

					Case Else

						If Not edit.Checked Then

							Try
								Editor.FindForm.Cursor = Cursors.WaitCursor
								' Unchecking removes only the first task flagged Repairing,
								' whichever column was cleared.
								Dim t As Task = (From tsk In inc.Carpet.CarpetDetails Where tsk.Repairing = True Select tsk).FirstOrDefault

								If Not Equals(t, Nothing) Then
									t.Delete()
								End If


								BandedView.RefreshRow(BandedView.FocusedRowHandle)


							Catch ex As Exception
								ShowMessageBox("Επιλογή εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
								' On failure the editor's unit of work discards its pending
								' changes.
								Editor.uow.DropChanges()
							Finally
								Editor.FindForm.Cursor = Cursors.Default
							End Try

						Else

							Try
								Editor.FindForm.Cursor = Cursors.WaitCursor

								Dim svc As Data.PersistentObjects.Model.Service = col.Tag

								Dim tsk As New Task(inc.Session, inc.Carpet, CType(inc.Session, oUnitOfWork).GetObjectByKey(svc.ClassInfo, svc.OID))
								' The lookup matches season, price list, quality, size and
								' service, and skips prices whose unit is 0. When the service's
								' RequiresCategory is False, the category key compared is
								' Guid.Empty.
								Dim price = (From x In MyBase.uow.Query(Of Price)() Where x.Year = inc.Carpet.Seazon And x.Pricelist.OID = Datasource.Pricelist.OID AndAlso
																										x.Categorie.OID = CType(IIf(svc.RequiresCategory, inc.Carpet.Categorie.OID, Guid.Empty), Guid) AndAlso
																										x.Quality.OID = inc.Carpet.Quality.OID AndAlso x.Size.OID = inc.Carpet.Size.OID AndAlso
																										x.Service.OID = svc.OID AndAlso x.Unit <> 0).FirstOrDefault

								If Equals(price, Nothing) Then

									' No matching price exists, so a flyout lets the user enter
									' one for this task.
									Dim f As FlyoutDialog = AddPrice(tsk)

									Dim dr As DialogResult = f.ShowDialog()

									If dr = DialogResult.OK Then

										Dim frm As oRecordEditor = f.FlyoutControl
										Dim ds As Object = frm.Datasource

										' A text editor still being edited in the flyout is
										' validated first, so its typed value reaches the data
										' source before the binding edit ends and the price is
										' committed.
										Dim oComp As ComponentModel.Component = DirectCast(frm.LayoutControl, LayoutControl).FocusHelper.SelectedComponent

										If Not Equals(oComp, Nothing) Then
											If TypeOf (oComp) Is LayoutControlItem Then
												With DirectCast(oComp, LayoutControlItem)
													If TypeOf (.Control) Is oTextEdit Then
														If DirectCast(.Control, oTextEdit).IsEditorActive Then
															DirectCast(.Control, oTextEdit).DoValidate()
														End If
													End If
												End With
											End If
										End If

										edit.BindingContext(ds).EndCurrentEdit()

										Dim prc As Price = frm.Datasource
										CType(prc.Session, oUnitOfWork).CommitChanges()

										' The committed price is loaded by key into the task's
										' session so the task can use it.
										price = CType(tsk.Session, oUnitOfWork).GetObjectByKey(prc.ClassInfo, prc.OID)
									End If

								End If


								' With no price, or a cancelled dialog, the task gets unit 0 and
								' zero prices. For example, unit Piece gives Quantity 1, and any
								' other unit gives Quantity 0.
								Dim unit As Units = 0

								If Not Equals(price, Nothing) Then
									unit = price.Unit
								End If

								With tsk
									.Unit = unit

									If unit = Units.Piece Then
										.Quantity = 1
									Else
										.Quantity = 0
									End If

									If Not Equals(price, Nothing) Then
										.Price = price.Value
									Else
										.Price = 0
									End If

									' The safe-keeping price is charged only for carpets marked
									' SafeKeeping.
									If Not Equals(price, Nothing) AndAlso tsk.Carpet.SafeKeeping Then
										.PriceSK = price.KeepingValue
									Else
										.PriceSK = 0
									End If

								End With

								' The task is added to the carpet only after its unit, quantity
								' and prices are set.
								inc.Carpet.CarpetDetails.Add(tsk)

								BandedView.RefreshRow(BandedView.FocusedRowHandle)


							Catch ex As Exception
								ShowMessageBox("Επιλογή εργασίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
								Editor.uow.DropChanges()
							Finally
								edit.FindForm.Cursor = Cursors.Default
							End Try

						End If
				End Select


			End If

		End Sub

	End Class
End Namespace
