' Recalculates piece-priced carpet tasks on each grid row of a delivery when the user changes its
' tax status, then commits the bound edit and recomputes totals. Two properties look up the tax
' status and type editors by name among the layout controls.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraLayout
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Controller
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Namespace Helpers.RecordEditors

	Partial Public Class Delivery
		Inherits RecordEditorHelper

        Private ReadOnly Property gle_TaxStatus() As oImageComboBoxEdit
            Get
                Return CType(CType(Editor, oXtraUserControl).LayoutControl.Controls("Invoices_TaxStatus"), oImageComboBoxEdit)
            End Get
        End Property

		Private ReadOnly Property gle_Type As oGridLookupEdit
			Get
				Return CType(CType(Editor, oXtraUserControl).LayoutControl.Controls("Invoices_TYPE"), oGridLookupEdit)
			End Get
		End Property

		Private Sub gle_TaxStatus_EditValueChanged(sender As Object, e As EventArgs)
			' Only user-driven changes in an active, focused editor continue, so values set from
			' code do not trigger recalculation.
			If Not CBool(CBool(sender.focused) AndAlso CType(sender, oImageComboBoxEdit).IsEditorActive) Then Exit Sub

			Try
				Editor.Cursor = Cursors.WaitCursor
				Dim TS As oImageComboBoxEdit = CType(sender, oImageComboBoxEdit)
				If Not Equals(TS.EditValue, System.DBNull.Value) AndAlso TypeOf TS.EditValue Is TaxStatuses Then
					Dim Deliv As NortaVan.Data.PersistentObjects.Model.Delivery = Editor.Datasource
					For iRow As Integer = 0 To BandedView.RowCount - 1
						Try
							Dim Carpet = CType(BandedView.GetRow(iRow), Outgoing)
							For Each CDetail As Task In Carpet.Carpet.CarpetDetails
								' Tasks whose service type is not Piece are left unchanged.
								If CDetail.Service.ServiceType = ServiceTypes.Piece Then
									With New CarpetInfos(Carpet.Carpet)
										.CalculateTask(CDetail, False, Nothing, False)
									End With
								End If
							Next
						Catch ex As Exception
							' A row that fails to cast or calculate is skipped without a refresh,
							' and the loop moves on to the next row.
							Continue For
						End Try

						BandedView.RefreshRow(iRow)
					Next

					' Pending binding edits are committed first so that CalculateSums works from
					' the recalculated values.
					Editor.BindingContext.Item(Datasource).EndCurrentEdit()
					CalculateSums()
				End If
			Catch
			Finally
				Editor.Cursor = Cursors.Default
			End Try

		End Sub


	End Class

End Namespace
