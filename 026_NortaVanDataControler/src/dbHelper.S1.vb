Imports DevExpress.Xpo
Imports NortaVan.Core.General

Partial Public Class dbHelper

  ''' <summary>
  ''' The VAT rate of a document line, as a fraction like the other Vat functions give. A line under
  ''' a VAT exemption (any category but ve_0) has no VAT, its value being left out of the taxable
  ''' base as the documents' checks do; any other line takes the rate of the TaxRates row of its
  ''' status and scale that starts last on or before the day, 0 when there is none.
  ''' </summary>
  Public Shared Function Vat(TaxStatus As TaxStatuses, TaxScale As TaxScales, Day As Date, Exemption As MyData.vatExemptionCategory) As Decimal
    If Exemption <> MyData.vatExemptionCategory.ve_0 Then Return 0D
    If _VatTable Is Nothing Then _VatTable = New XPCollection(Of PersistentObjects.Model.TaxRate)(NewUnitOfWork)
    Dim rate = _VatTable.Where(Function(r) r.TaxStatus = TaxStatus AndAlso r.TaxScale = TaxScale AndAlso r.StartDate <= Day).
                         OrderByDescending(Function(r) r.StartDate).FirstOrDefault()
    Return If(rate Is Nothing, 0D, rate.Value)
  End Function

End Class
