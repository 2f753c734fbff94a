' Supplies and accepts values for the unbound columns of a banded grid whose rows are Outgoing
' records, each read through its Carpet and that carpet's CarpetDetails. For reads, the first
' detail whose ServiceType equals Cleaning supplies the cleaning and keeping figures, and every
' detail with a ServiceType above Cleaning counts as a repair, joined, summed or averaged. Edits
' write back to the Carpet or to its details, sometimes re-run CarpetInfos.CalculateTasks, and
' then go through the same refresh sequence: CalculateRowSums, row refresh, summary update, then
' CalculateSums.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports NortaVan.Data.ClassesBaseObjects
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Core.General

Namespace Helpers
Namespace RecordEditors
Partial Class Delivery
    Inherits RecordEditorHelper

#Region "Variables & declarations"
#End Region

#Region "Methods"


    ''' <summary>
    ''' Handles both directions of unbound data for BandedView. Columns are matched by Name, not
    ''' FieldName, so renaming a grid column silently stops it from being filled or saved. Every
    ''' branch casts e.Row to Outgoing, so any other row type would fail the cast.
    ''' </summary>
    Private Sub BandedView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs)

        ' Cleaning columns use FirstOrDefault. When a carpet has no Cleaning detail, they show the
        ' default value of the selected member rather than raising an error.
        If e.IsGetData Then
            Select Case e.Column.Name
                Case "Length"
                    e.Value = CType(e.Row, Outgoing).Carpet.Length
                Case "Width"
                    e.Value = CType(e.Row, Outgoing).Carpet.Width
                Case "Keeping"
                    e.Value = CType(e.Row, Outgoing).Carpet.SafeKeeping
                Case "Cleaning"
                    ' Descriptions of all Cleaning services are joined with a bare comma. For
                    ' example, two services "A" and "B" give "A,B", and none gives an empty
                    ' string.
                    e.Value = String.Join(",", CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(x) x.Service.ServiceType = ServiceTypes.Cleaning).Select(Function(x) x.Service.DESCRIPTION))
                Case "CleaningPrice"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(o) o.Service.ServiceType = ServiceTypes.Cleaning).Select(Function(o) o.Price).FirstOrDefault
                Case "CleaningPriceWithVat"
                    ' The price is converted to Double, multiplied by 1.24 and rounded to two
                    ' decimals. For example, a price of 10 is shown as 12.4.
                    e.Value = Math.Round(Convert.ToDouble(CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(o) o.Service.ServiceType = ServiceTypes.Cleaning).Select(Function(o) o.Price).FirstOrDefault) * 1.24, 2)
                Case "CleaningUnit"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(o) o.Service.ServiceType = ServiceTypes.Cleaning).Select(Function(o) o.Unit).FirstOrDefault
                Case "CleaningQuantity"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(o) o.Service.ServiceType = ServiceTypes.Cleaning).Select(Function(o) o.Quantity).FirstOrDefault
                Case "CleaningValue"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(o) o.Service.ServiceType = ServiceTypes.Cleaning).Select(Function(o) o.Value).FirstOrDefault
                Case "CleaningDiscountRate"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(o) o.Service.ServiceType = ServiceTypes.Cleaning).Select(Function(o) o.DiscountRate).FirstOrDefault
                Case "CleaningDiscount"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(o) o.Service.ServiceType = ServiceTypes.Cleaning).Select(Function(o) o.Discount).FirstOrDefault
                Case "CleaningNetValue"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(o) o.Service.ServiceType = ServiceTypes.Cleaning).Select(Function(o) o.NetValue).FirstOrDefault
                Case "Repairs"
                    ' A detail counts as a repair when its ServiceType is greater than Cleaning,
                    ' so this relies on the enum ordering. Repairs are listed by Shortcut, not by
                    ' description.
                    e.Value = String.Join(",", CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(x) x.Service.ServiceType > ServiceTypes.Cleaning).Select(Function(x) x.Service.Shortcut))
                Case "RepairsValue"
                    ' Sum over an empty repair set yields 0, so carpets without repairs show zero
                    ' here and in the other summed repair columns.
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(x) x.Service.ServiceType > ServiceTypes.Cleaning).Sum(Function(z) z.Value)
                Case "RepairsDiscountRate"
                    ' Average throws on an empty sequence, so the count is checked first and 0D is
                    ' returned when the carpet has no repairs. The shown rate is a plain mean, not
                    ' weighted by value: rates of 10 and 20 show 15.
                    If CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(x) x.Service.ServiceType > ServiceTypes.Cleaning).Count > 0 Then
                        e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(x) x.Service.ServiceType > ServiceTypes.Cleaning).Average(Function(z) z.DiscountRate)
                    Else
                        e.Value = 0D
                    End If
                Case "RepairsDiscount"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(x) x.Service.ServiceType > ServiceTypes.Cleaning).Sum(Function(z) z.Discount)
                Case "RepairsNetValue"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(x) x.Service.ServiceType > ServiceTypes.Cleaning).Sum(Function(z) z.NetValue)
                Case "KeepingPrice"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(o) o.Service.ServiceType = ServiceTypes.Cleaning).Select(Function(o) o.PriceSK).FirstOrDefault
                Case "KeepingValue"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(o) o.Service.ServiceType = ServiceTypes.Cleaning).Select(Function(o) o.ValueSK).FirstOrDefault
                Case "TasksValue"
                    ' These Tasks columns cover every detail, cleaning included. The identity
                    ' Select does not change the sequence.
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Select(Function(x) x).Sum(Function(z) z.Value)
                Case "TasksDiscountRate"
                    If CType(e.Row, Outgoing).Carpet.CarpetDetails.Select(Function(x) x).Count > 0 Then
                        e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Select(Function(x) x).Average(Function(z) z.DiscountRate)
                    Else
                        e.Value = 0D
                    End If
                Case "TasksDiscountValue"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(x) x.Service.ServiceType > ServiceTypes.Cleaning).Sum(Function(z) z.Discount)
                Case "TasksNetValue"
                    e.Value = CType(e.Row, Outgoing).Carpet.CarpetDetails.Select(Function(x) x).Sum(Function(z) z.NetValue)
            End Select
        ElseIf e.IsSetData Then
            ' A fresh CarpetInfos is built for each edit around the row's Carpet. Its Advance is
            ' passed into CalculateRowSums in every branch below.
            Dim CarpetInfos As New CarpetInfos(CType(e.Row, Outgoing).Carpet)
            Select Case e.Column.Name

                ' The column Name doubles as the Carpet member name here. Dimension changes re-run
                ' CalculateTasks with UpdateOption.All, so task values depend on the new size
                ' before the sums are recomputed.
                Case "Length", "Width"
                    CType(e.Row, Outgoing).Carpet.SetMemberValue(e.Column.Name, e.Value)
                    CarpetInfos.CalculateTasks(False, ServiceInfos.UpdateOption.All)
                    BandedView.RefreshRow(e.ListSourceRowIndex)
                    CalculateRowSums(CType(e.Row, Outgoing), CarpetInfos.Advance)
                    BandedView.UpdateSummary()
                    CalculateSums()
                Case "CleaningPrice"
                    ' Price edits target only the first Cleaning detail. If the carpet has none,
                    ' the edit is dropped with no recalculation or refresh.
                    Dim Task = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(t) t.Service.ServiceType = ServiceTypes.Cleaning).FirstOrDefault
                    If Not Equals(Task, Nothing) Then
                        ' The edited price is stored as AgreedPrice, and CalculateTasks then
                        ' re-derives the task values from it.
                        Task.SetMemberValue("AgreedPrice", e.Value)
                        CarpetInfos.CalculateTasks(False, ServiceInfos.UpdateOption.All)
                        CalculateRowSums(CType(e.Row, Outgoing), CarpetInfos.Advance)
                        BandedView.RefreshRow(e.ListSourceRowIndex)
                        BandedView.UpdateSummary()
                        CalculateSums()
                    End If
                Case "CleaningPriceWithVat"
                    Dim Task = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(t) t.Service.ServiceType = ServiceTypes.Cleaning).FirstOrDefault
                    If Not Equals(Task, Nothing) Then
                        ' This reverses the display factor: the entered gross amount is divided by
                        ' 1.24 and rounded to two decimals before being stored as AgreedPrice. For
                        ' example, 12.40 becomes 10.00.
                        Task.SetMemberValue("AgreedPrice", CDec(Math.Round(e.Value / 1.24, 2)))
                        CarpetInfos.CalculateTasks(False, ServiceInfos.UpdateOption.All)
                        CalculateRowSums(CType(e.Row, Outgoing), CarpetInfos.Advance)
                        BandedView.RefreshRow(e.ListSourceRowIndex)
                        BandedView.UpdateSummary()
                        CalculateSums()
                    End If
                Case "CleaningDiscountRate"
                    Dim Task = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(t) t.Service.ServiceType = ServiceTypes.Cleaning).FirstOrDefault
                    If Not Equals(Task, Nothing) Then
                        Task.SetMemberValue("DiscountRate", e.Value)
                        ' Discount edits only change DiscountRate and skip CalculateTasks. Only
                        ' the row and overall sums are recomputed, and task values stay as they
                        ' were.
                        CalculateRowSums(CType(e.Row, Outgoing), CarpetInfos.Advance)
                        BandedView.RefreshRow(e.ListSourceRowIndex)
                        BandedView.UpdateSummary()
                        CalculateSums()
                    End If
                Case "CleaningDiscount"
                    Dim Task = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(t) t.Service.ServiceType = ServiceTypes.Cleaning).FirstOrDefault
                    Dim DiscountRate As Decimal
                    If Not Equals(Task, Nothing) Then
                        ' An absolute discount is stored as a percentage of the task's Value. For
                        ' example, a discount of 5 on a value of 50 becomes a rate of 10.00.
                        DiscountRate = Math.Round(e.Value / Task.Value * 100, 2)
                        Task.SetMemberValue("DiscountRate", DiscountRate)
                        CalculateRowSums(CType(e.Row, Outgoing), CarpetInfos.Advance)
                        BandedView.RefreshRow(e.ListSourceRowIndex)
                        BandedView.UpdateSummary()
                        CalculateSums()
                    End If
                Case "CleaningNetValue"
                    Dim Task = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(t) t.Service.ServiceType = ServiceTypes.Cleaning).FirstOrDefault
                    Dim Discount As Decimal
                    Dim DiscountRate As Decimal
                    If Not Equals(Task, Nothing) Then
                        ' The entered net value is turned into a discount and then into a rate.
                        ' For example, a value of 80 with a net of 60 gives a discount of 20 and a
                        ' rate of 25.00.
                        Discount = Task.Value - e.Value
                        DiscountRate = Math.Round(Discount / Task.Value * 100, 2)
                        Task.SetMemberValue("DiscountRate", DiscountRate)
                        CalculateRowSums(CType(e.Row, Outgoing), CarpetInfos.Advance)
                        BandedView.RefreshRow(e.ListSourceRowIndex)
                        BandedView.UpdateSummary()
                        CalculateSums()
                    End If
                Case "RepairsDiscountRate"
                    ' The same rate is written to every repair detail. Reading it back shows the
                    ' average rate, so after this edit the displayed value matches the entered
                    ' one.
                    Dim Tasks = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(t) t.Service.ServiceType > ServiceTypes.Cleaning).ToList
                    If Tasks.Count > 0 Then
                        For Each Task In Tasks
                            Task.SetMemberValue("DiscountRate", e.Value)
                        Next
                        CalculateRowSums(CType(e.Row, Outgoing), CarpetInfos.Advance)
                        BandedView.RefreshRow(e.ListSourceRowIndex)
                        BandedView.UpdateSummary()
                        CalculateSums()
                    End If
                Case "RepairsDiscount"
                    Dim Tasks = CType(e.Row, Outgoing).Carpet.CarpetDetails.Where(Function(t) t.Service.ServiceType > ServiceTypes.Cleaning).ToList
                    If Tasks.Count > 0 Then
                        ' The total discount is spread as one rate over the combined value of all
                        ' repairs. For example, repairs worth 30 and 70 with a discount of 10 each
                        ' get 10.00, which gives discounts of 3 and 7.
                        Dim DiscountRate As Decimal = Math.Round(e.Value / Tasks.Sum(Function(x) x.Value) * 100, 2)
                        For Each Task In Tasks
                            Task.SetMemberValue("DiscountRate", DiscountRate)
                        Next
                        CalculateRowSums(CType(e.Row, Outgoing), CarpetInfos.Advance)
                        BandedView.RefreshRow(e.ListSourceRowIndex)
                        BandedView.UpdateSummary()
                        CalculateSums()
                    End If
                ' Visual Basic cases do not fall through, so edits to KeepingPrice and
                ' KeepingValue end here without effect. Only "Keeping" reaches the code below.
                Case "KeepingPrice"
                Case "KeepingValue"
                Case "Keeping"
                    ' Unlike the dimension branch, this writes to the member named by the column's
                    ' FieldName. CalculateTasks is then re-run so the safekeeping change feeds
                    ' into the task values and sums.
                    CType(e.Row, Outgoing).Carpet.SetMemberValue(e.Column.FieldName, e.Value)
                    CarpetInfos.CalculateTasks(False, ServiceInfos.UpdateOption.All)
                    CalculateRowSums(CType(e.Row, Outgoing), CarpetInfos.Advance)
                    BandedView.RefreshRow(e.ListSourceRowIndex)
                    BandedView.UpdateSummary()
                    CalculateSums()
            End Select
        End If

    End Sub
#End Region

End Class


End Namespace
End Namespace
