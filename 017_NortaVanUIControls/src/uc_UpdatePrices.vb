' Lets the user pick seasons, an optional category filter and a date range, then recalculates task
' prices for carpets received in that range and not yet sent out. Checking seasons drives a
' range-control chart of receipt counts per publish date, and the range chosen on it gives the
' days the update covers. A lazily created unit of work serves the chart and list queries, while
' the update opens and commits its own. The update button is enabled only while ValidOption holds,
' and every option handler re-runs that check.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports NortaVan.Core.General
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.Parameters
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Drawing

Public Class uc_UpdatePrices

    Dim _uow As oUnitOfWork
    Dim CheckedOption As ServiceInfos.UpdateOption = ServiceInfos.UpdateOption.None

    Private ReadOnly Property uow As oUnitOfWork
        Get
            ' Created on first access and then reused for the control's lifetime, so the chart
            ' query and the season list share one session.
            If Equals(_uow, Nothing) Then _uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

    Private Sub RangeControl1_RangeChanged(sender As Object, range As RangeControlRangeEventArgs) Handles dx_rg_Period.RangeChanged
        ' The end is shown minus one second, so a range ending at midnight on 1 February reads as
        ' 31 January; the label is left unchanged while either end is still Date.MinValue.
        If Not Equals(range.Range.Maximum, Date.MinValue) AndAlso Not Equals(range.Range.Minimum, Date.MinValue) Then _
         SimpleLabelItem2.Text = String.Format("Από : {0:dd MMMM yyyy} - Εως : {1:dd MMMM yyyy}", range.Range.Minimum, range.Range.Maximum.AddSeconds(-1))
    End Sub

    Private Function CreateChartData()
        ' Season items hold string values (see Load), so each checked value is converted to a year
        ' number here.
        Dim checkedData = dx_ccbe_Seasons.Properties.Items.Where(Function(x) x.CheckState = CheckState.Checked).Select(Function(y) CInt(y.Value)).ToList
        ' With no season checked the chart gets Nothing, which clears it.
        If checkedData.Count = 0 Then Return Nothing

        ' Receipts are grouped by their exact PUBLISHED value and counted; Series is always 0, so
        ' the chart draws a single line.
        Dim qoData = From rs In New XPQuery(Of Model.Receipt)(uow) Where checkedData.Contains(rs.PUBLISHED.Year) Group rs By Argument = rs.PUBLISHED Into Group Order By Argument Select Argument, Value = Group.Count(), Series = 0
        Return qoData.ToList()
    End Function

    Private Sub uc_UpdatePrices_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' At this point the season list is still empty, so this yields Nothing and the chart
            ' stays blank until a season is checked.
            DateTimeChartRangeControlClient1.DataProvider.DataSource = CreateChartData()
            ' Specify data members to bind the chart range control. 
            DateTimeChartRangeControlClient1.DataProvider.ArgumentDataMember = "Argument"
            DateTimeChartRangeControlClient1.DataProvider.ValueDataMember = "Value"
            DateTimeChartRangeControlClient1.DataProvider.SeriesDataMember = "Series"

            ' Customize the view of the chart range control. 
            Dim view = New LineChartRangeControlClientView()
            DateTimeChartRangeControlClient1.DataProvider.TemplateView = view
            view.Color = Color.Green
            view.ShowMarkers = False
            view.MarkerSize = 5
            view.MarkerColor = Color.Red

            ' Customize the grid options of the chart range control. 
            DateTimeChartRangeControlClient1.GridOptions.LabelFormat = "MMMM"
            DateTimeChartRangeControlClient1.GridOptions.GridAlignment = DevExpress.XtraEditors.RangeControlDateTimeGridAlignment.Month
            DateTimeChartRangeControlClient1.GridOptions.GridSpacing = 30
            DateTimeChartRangeControlClient1.GridOptions.SnapSpacing = 1
            DateTimeChartRangeControlClient1.GridOptions.SnapAlignment = DevExpress.XtraEditors.RangeControlDateTimeGridAlignment.Month
        Catch ex As Exception
            UiHelper.ShowMessageBox("Φόρτωση ημερομηνιών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try

        ' Only carpets whose OID text is 12 characters long count, and the first four characters
        ' of that text become the season value.
        Dim items = (From c In New XPQuery(Of Model.Carpet)(uow) Where c.OID.ToString.Length = 12 Select c.OID.ToString.Substring(0, 4) Distinct).ToList()
        Dim t = items.OrderBy(Function(x) x).ToList
        ' The ascending sort is reversed here, so the newest season is listed first.
        dx_ccbe_Seasons.Properties.Items.AddRange(t.OrderByDescending(Function(x) x).Select(Function(o) New CheckedListBoxItem With {.Value = o}).ToArray)

        ' Categories come from a separate unit of work, not the shared one, and are ordered by
        ' SORT, then by DESCRIPTION.
        dx_ccbe_Categories.Properties.Items.AddRange((From x In NortaVan.Data.Controler.dbHelper.NewUnitOfWork.Query(Of Model.Categorie)() Where x.ENABLED = True Order By x.SORT, x.DESCRIPTION Select New CheckedListBoxItem With {.Value = x.OID, .Description = x.DESCRIPTION}).ToArray)
        ' No season is checked yet, so the button starts disabled.
        dx_sb_Update.Enabled = ValidOption()
    End Sub

    Private Function ValidOption() As Boolean
        Dim qoList = dx_ccbe_Seasons.Properties.Items
        ' Requires at least one checked season and also a chosen action or either toggle switched
        ' on.
        Return qoList.Where(Function(x) x.CheckState = CheckState.Checked).Count > 0 AndAlso (dx_rg_Actions.SelectedIndex >= 0 Or dx_ts_Check.IsOn Or dx_ts_Keep.IsOn)
    End Function

    Private Sub dx_sb_Update_Click(sender As Object, e As EventArgs) Handles dx_sb_Update.Click
        Cursor = Cursors.WaitCursor
        Try
            dx_sb_Update.Enabled = False
            dx_pbc_progress.EditValue = 0
            dx_pbc_progress.Refresh()

            Dim qoKeep = dx_ts_Keep.IsOn
            ' This local uow hides the shared property inside the block, so the edits and commits
            ' below belong to this short-lived unit of work only.
            Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
                Dim periods = New List(Of Date)
                ' Builds every day from the range start to the end, both included: a 1 to 3
                ' January range gives three dates. PUBLISHED must equal one of them exactly to
                ' match.
                For qoDay As Integer = 0 To DateDiff(DateInterval.Day, CDate(dx_rg_Period.SelectedRange.Minimum), CDate(dx_rg_Period.SelectedRange.Maximum))
                    periods.Add(CDate(dx_rg_Period.SelectedRange.Minimum).AddDays(qoDay))
                Next
                Dim qoPrices = New List(Of Model.Carpet)
                ' The checked-combo EditValue is a comma-separated list of GUIDs; when it is
                ' empty, no category filter applies.
                Dim qoCategories = Convert.ToString(dx_ccbe_Categories.EditValue).Split({","}, StringSplitOptions.RemoveEmptyEntries).Select(Function(x) New Guid(x.Trim))
                If qoCategories.Count = 0 Then
                    ' Carpets received on the chosen days, minus every carpet that appears in any
                    ' Outgoing record.
                    qoPrices = (From x In uow.Query(Of Model.Incoming)() Where periods.Contains(x.Receipt.PUBLISHED)).Select(Function(x) x.Carpet).Except((From i In uow.Query(Of Model.Outgoing)() Select i.Carpet)).ToList
                Else
                    qoPrices = (From x In uow.Query(Of Model.Incoming)() Where periods.Contains(x.Receipt.PUBLISHED) AndAlso qoCategories.Contains(x.Carpet.Categorie.OID)).Select(Function(x) x.Carpet).Except((From i In uow.Query(Of Model.Outgoing)() Select i.Carpet)).ToList
                End If
                For Each x In qoPrices
                    Try
                        If qoKeep Then x.SafeKeeping = True

                        Try
                            For Each z In x.CarpetDetails
                                ' Details whose service has the fixed all-nines OID are skipped.
                                If Equals(z.Service.OID, New Guid("99999999-9999-9999-9999-999999999999")) Then Continue For
                                If z.Service.ServiceType = 1 Or z.Service.ServiceType = 4 Then
                                    Select Case z.Service.ServiceType
                                        Case ServiceTypes.Wash
                                        Case ServiceTypes.Cover
                                        Case ServiceTypes.Addition
                                        Case ServiceTypes.Special
                                    End Select
                                    ' Recalculates the price of this single detail through a new
                                    ' CarpetInfos wrapper for the carpet.
                                    Dim qo = New CarpetInfos(x) : qo.CalculateTask(z, False, Nothing, False) : qo = Nothing
                                End If
                            Next
                        Catch exTask As Exception
                            ' Any failure in the detail loop skips the commit and the progress
                            ' step for this carpet and moves on to the next one.
                            Continue For
                        End Try
                        uow.CommitChanges()
                    Catch tce As TaskCalculationExeption
                        Continue For
                    Catch pnf As PriceNotFound
                        ' Unlike the other handlers, this one has no Continue For, so after the
                        ' message the progress update still runs.
                        UiHelper.ShowMessageBox("Διπλή εγγραφή", pnf.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Catch ce As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                        UiHelper.ShowMessageBox("Διπλή εγγραφή", ce.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand) : Continue For
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Υπολογισμός τιμής εργασιών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand) : Continue For
                    End Try
                    ' The division is done in floating point and the result is rounded into an
                    ' Integer: the first of 3 carpets gives 33.33, stored as 33.
                    Dim val As Integer = (qoPrices.IndexOf(x) + 1) / qoPrices.Count * 100
                    If CInt(dx_pbc_progress.EditValue) <> val Then
                        dx_pbc_progress.EditValue = val
                        dx_pbc_progress.Refresh()
                        ' Repaints only when the whole percentage changes, and pumps messages so
                        ' the form stays responsive during the long loop.
                        Application.DoEvents()
                    End If
                Next
            End Using

        Catch ex As Exception
            UiHelper.ShowMessageBox("", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ' Re-enabled unconditionally, without re-running ValidOption.
            dx_sb_Update.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub dx_WUIBP_Options_ButtonChecked(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        ' Re-runs the same enablement check as the other option handlers.
        dx_sb_Update.Enabled = ValidOption()
    End Sub

    Private Sub dx_ccbe_Seasons_EditValueChanged(sender As Object, e As EventArgs) Handles dx_ccbe_Seasons.EditValueChanged
        dx_sb_Update.Enabled = ValidOption()
        ' Each change of the checked seasons rebuilds the chart data, so the range control always
        ' reflects the current selection.
        DateTimeChartRangeControlClient1.DataProvider.DataSource = CreateChartData()
    End Sub

    Private Sub dx_rg_Actions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles dx_rg_Actions.SelectedIndexChanged
        dx_sb_Update.Enabled = ValidOption()
    End Sub


    Private Sub dx_ts_Keep_Toggled(sender As Object, e As EventArgs) Handles dx_ts_Keep.Toggled
        dx_sb_Update.Enabled = ValidOption()
    End Sub

    Private Sub dx_ts_Check_Toggled(sender As Object, e As EventArgs) Handles dx_ts_Check.Toggled
        dx_sb_Update.Enabled = ValidOption()
    End Sub
End Class
