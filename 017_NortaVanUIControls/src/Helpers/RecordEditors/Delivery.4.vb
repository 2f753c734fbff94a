' Fills an outgoing row's gross, discount, net and advance values from its carpet's value, its
' discount rate and a given advance.
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.My.Resources

Namespace Helpers.RecordEditors

	Partial Public Class Delivery
		Inherits RecordEditorHelper

#Region " Programmable Part Start "

		Private Sub CalculateRowSums(ByVal Row As Model.Outgoing, ByVal Advance As Decimal)

			With Row

				.GrossValue = .Carpet.Value
				' DiscountRate is a percentage, so 250.00 at rate 10 gives 25.00, rounded to two
				' decimals.
				.Discount = Math.Round(.GrossValue * (.DiscountRate / 100), 2)
				' Net uses the rounded discount, so it must follow that step.
				.NetValue = .GrossValue - .Discount
				.Advance = Advance

			End With

		End Sub

#End Region

	End Class

End Namespace
