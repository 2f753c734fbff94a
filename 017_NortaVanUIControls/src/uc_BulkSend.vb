' A user control that selects printed, numbered invoices in a date window and runs them through a
' bulk send pass, counting the ones that fail checks. A lazily loaded docs cache feeds the date
' chart, the total label and the send loop. The wholesale and retail toggles decide DocTypes,
' which filters the cache query, and toggling clears the cache so it is queried again. Sending
' filters the cache by the selected range, validates each document, updates the error counter and
' progress bar, and then always closes the hosting flyout dialog.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports NortaVan.Core.General
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Data.BaseObjects.PersistentObjects.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model


Public Class uc_BulkSend

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()


        AddHandler dx_tgsw_SendRetail.EditValueChanged, AddressOf dx_tgsw_Compress_EditValueChanged


        ' Add any initialization after the InitializeComponent() call.
        AddHandler dx_tgsw_SendRetail.EditValueChanged, AddressOf dx_tgsw_Compress_EditValueChanged
        ' The retail toggle can only be used when the current company's SendRetailDocs flag is
        ' set.
        dx_tgsw_SendRetail.Enabled = NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.SendRetailDocs

    End Sub

    Private Sub dx_Button_Exit_Click(sender As Object, e As EventArgs) Handles dx_Button_Exit.Click
        ' The control must sit directly inside a FlyoutDialog; otherwise DirectCast throws.
        ' Returning Yes tells the caller the dialog was closed from here.
        Dim _form = DirectCast(Parent, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog)
        _form.DialogResult = DialogResult.Yes
        _form.Hide()
        _form = Nothing
    End Sub
    Private ReadOnly Property MyDataCodes As List(Of MyData.invoiceType)
        Get
            ' Wholesale codes come first, then retail codes. Codes that appear in both lists are
            ' kept twice, unlike DocTypes, which uses Union.
            Dim lst As New List(Of MyData.invoiceType)
            If dx_tgsw_SendWholeSale.EditValue = True Then lst.AddRange(InvoiceHelper.WholesaleDocs)
            If dx_tgsw_SendRetail.EditValue = True Then lst.AddRange(InvoiceHelper.RetailDocs)
            Return lst
        End Get
    End Property
    Private Sub dx_Button_Backup_Click(sender As Object, e As EventArgs) Handles dx_Button_Send.Click
        Try
            ' These are compared with the XPO ClassInfo.FullName, so only objects whose persistent
            ' class has exactly one of these names are selected.
            Dim _types As String() = {"NortaVan.Data.PersistentObjects.Model.Delivery", "NortaVan.Data.PersistentObjects.Model.Sale"}


            Cursor = Cursors.WaitCursor
            ' Both range bounds are inclusive, and only cached documents are considered.
            Dim _selected = docs.Where(Function(x) _types.Contains(x.ClassInfo.FullName) AndAlso
                                                   x.PUBLISHED >= CDate(dx_range_dates.SelectedRange.Minimum) AndAlso
                                                   CDate(dx_range_dates.SelectedRange.Maximum) >= x.PUBLISHED AndAlso
                                                   x.NUMBER > 0 AndAlso x.PRINTED).ToList

            ' This shows the size of the whole cache, not the number of selected documents.
            dx_lbl_Total.Text = docs.Count.ToString
            Cursor = Cursors.Default
            For Each _doc In _selected
                Try
                    Dim _errors = InvoiceHelper.Errors.GetMyDataErrors(_doc)
                    If _errors.Count > 0 Then
                        With dx_lbl_Errors
                            ' The running error count is kept in the label text, so that text must
                            ' always parse as an integer for CInt.
                            .Text = CInt(dx_lbl_Errors.Text) + 1
                            .Refresh()
                        End With
                        ' DoEvents lets the label repaint and keeps the window responsive while
                        ' the loop runs on the UI thread.
                        Application.DoEvents()
                        Continue For
                    End If
                    ' A MyData code that maps to None is counted as an error. Delivery and Sale
                    ' take no further action in this block.
                    Select Case InvoiceHelper.InvType(_doc.TYPE.MyDataCode)
                        Case InvoiceHelper.Errors.InvoiceType.None
                            With dx_lbl_Errors
                                .Text = CInt(dx_lbl_Errors.Text) + 1
                                .Refresh()
                            End With
                            Application.DoEvents()
                        Case InvoiceHelper.Errors.InvoiceType.Delivery, InvoiceHelper.Errors.InvoiceType.Sale
                    End Select
                Catch ex As Exception
                    With dx_lbl_Errors
                        .Text = CInt(dx_lbl_Errors.Text) + 1
                        .Refresh()
                    End With
                    Application.DoEvents()
                Finally
                    ' This is the share of the list processed so far. For example, with 3 selected
                    ' documents the second gives 2 / 3 * 100 = 66.67, which CInt rounds to 67.
                    Dim pos = CInt((_selected.IndexOf(_doc) + 1) / _selected.Count * 100)
                    ' The bar is only repainted when the whole-number percentage actually changes.
                    If Not CInt(dx_pgc.EditValue) = pos Then
                        dx_pgc.EditValue = pos
                        dx_pgc.Refresh()
                        Application.DoEvents()
                    End If
                End Try

            Next
        Catch ex As Exception
            ' The cursor is reset here as well, because an exception thrown before the loop skips
            ' the earlier reset.
            Cursor = Cursors.Default
            ShowMessageBox("Αποστολή παραστατικών στο My Data", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This runs after a normal finish and after the error message alike, so the flyout
            ' always closes with Yes.
            Dim _form = DirectCast(Parent, DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog)
            _form.DialogResult = DialogResult.Yes
            _form.Hide()
            _form = Nothing
        End Try

    End Sub

    Private Sub dx_tgsw_Compress_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub dx_tgsw_Send_Toggled(sender As Object, e As EventArgs)
        ' Clearing the cache makes the next read of docs query again using the DocTypes that match
        ' the new toggle state.
        _docs = Nothing
        DateTimeChartRangeControlClient.DataProvider.DataSource = GetChartData()

        ' The selection goes back to the full span, from the company SendDate to today.
        dx_range_dates.SelectedRange = New RangeControlRange(NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.SendDate, Date.Today)
    End Sub

    Private Sub dx_tgsw_Debug_EditValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub dx_range_dates_RangeChanged(sender As Object, range As RangeControlRangeEventArgs)
        ' Updates are skipped while either bound is still unset at Date.MinValue.
        If Not Equals(range.Range.Maximum, Date.MinValue) AndAlso
           Not Equals(range.Range.Minimum, Date.MinValue) Then

            ' The end date is shown one second earlier, so a maximum at midnight on 2 March
            ' displays as 1 March.
            dx_lbl_Selected.Text = $"Από : {range.Range.Minimum:dd MMMM yyyy} - Εως : {range.Range.Maximum.AddSeconds(-1):dd MMMM yyyy}"

            ' This counts only cached documents, with both bounds inclusive.
            dx_lbl_Total.Text = docs.Where(Function(x) (x.PUBLISHED >= range.Range.Minimum And x.PUBLISHED <= range.Range.Maximum)).Count

        End If

    End Sub

    Private Sub uc_BulkSend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            DateTimeChartRangeControlClient.Range.Max = Date.Today
            DateTimeChartRangeControlClient.Range.Min = NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.SendDate
            dx_range_dates.SelectedRange = New RangeControlRange(NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.SendDate, Date.Today)
            ' The handlers are attached after the initial range is set, so that assignment does
            ' not trigger RangeChanged.
            AddHandler dx_range_dates.RangeChanged, AddressOf dx_range_dates_RangeChanged
            AddHandler dx_tgsw_SendWholeSale.Toggled, AddressOf dx_tgsw_Send_Toggled
            AddHandler dx_tgsw_SendRetail.Toggled, AddressOf dx_tgsw_Send_Toggled

            DateTimeChartRangeControlClient.DataProvider.DataSource = GetChartData()
            ' These member names must match the property names of the anonymous objects that
            ' GetChartData returns.
            DateTimeChartRangeControlClient.DataProvider.ArgumentDataMember = "Argument"
            DateTimeChartRangeControlClient.DataProvider.ValueDataMember = "Value"
            DateTimeChartRangeControlClient.DataProvider.SeriesDataMember = "Series"
            Dim _view = New LineChartRangeControlClientView
            DateTimeChartRangeControlClient.DataProvider.TemplateView = _view
            _view.Color = System.Drawing.Color.Green
            _view.ShowMarkers = False
            _view.MarkerSize = 5
            _view.MarkerColor = System.Drawing.Color.Red
        Catch ex As Exception
            ShowMessageBox("Φόρτωση ημερομηνιών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Function GetChartData() As Object
        Select Case If(docs.Count > 0, 1, 0)
            Case 1
                ' Documents are grouped on the full PUBLISHED value, so documents from the same
                ' day with different times become separate points. Each point's value is the count
                ' in its group.
                Return docs.GroupBy(
                                    Function(rs) rs.PUBLISHED,
                                    Function(rs) rs,
                                    Function(Argument, a) New With {Argument, .Group = a}).
                                    OrderBy(Function(a) a.Argument).
                                    Select(Function(a) New With {a.Argument, .Value = a.Group.Count, .Series = 0}).
                                    ToList
            ' With no documents, two zero-valued points are returned so the chart still spans from
            ' SendDate to today.
            Case 0
                Dim _list As New List(Of Tuple(Of Date, Integer, Integer))
                Dim first = New Tuple(Of Date, Integer, Integer)(NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.SendDate.Date, 0, 0)
                Dim last = New Tuple(Of Date, Integer, Integer)(Date.Today.Date, 0, 0)
                _list.Add(first)
                _list.Add(last)
                Return _list.Select(Function(t) New With {.Argument = t.Item1, .Value = t.Item2, .Serie = t.Item3}).ToList
        End Select

    End Function

    Private ReadOnly Property DocTypes As List(Of MyData.invoiceType)
        Get
            ' Union drops duplicate codes. When both toggles are off, the empty list makes the
            ' docs query match nothing.
            If dx_tgsw_SendWholeSale.EditValue = True AndAlso dx_tgsw_SendRetail.EditValue = True Then
                Return InvoiceHelper.WholesaleDocs.Union(InvoiceHelper.RetailDocs).ToList
            ElseIf dx_tgsw_SendWholeSale.EditValue = True AndAlso dx_tgsw_SendRetail.EditValue = False Then
                Return InvoiceHelper.WholesaleDocs.ToList
            ElseIf dx_tgsw_SendWholeSale.EditValue = False AndAlso dx_tgsw_SendRetail.EditValue = True Then
                Return InvoiceHelper.RetailDocs.ToList
            Else
                Return New List(Of MyData.invoiceType)
            End If

        End Get
    End Property
    ''' <summary>
    ''' This holds the cached query result. It stays Nothing until first read and is cleared again
    ''' by a toggle.
    ''' </summary>
    Private _docs As List(Of Invoice)
    Private ReadOnly Property docs As List(Of Invoice)

        Get
            If Equals(_docs, Nothing) Then
                ' Each reload opens a new unit of work. It keeps documents from SendDate to today
                ' that are numbered, printed, have a type allowed by DocTypes and have no TaxMark.
                ' Results are ordered by date, then type description, then number.
                _docs = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.Query(Of Invoice)().
                    Where(Function(d) (d.PUBLISHED >= NortaVan.Data.Controler.dbHelper.Defaults.CurrentBranch.Company.SendDate.Date AndAlso
                    d.PUBLISHED <= Date.Today.Date) AndAlso
                    d.NUMBER > 0 AndAlso d.PRINTED = True AndAlso
                    DocTypes.Contains(d.TYPE.MyDataCode) AndAlso String.IsNullOrEmpty(d.TaxMark)).
                    OrderBy(Function(x) x.PUBLISHED).
                    ThenBy(Function(x) x.TYPE.DESCRIPTION).
                    ThenBy(Function(x) x.NUMBER).
                    ToList
            End If
            Return _docs
        End Get
    End Property
End Class
