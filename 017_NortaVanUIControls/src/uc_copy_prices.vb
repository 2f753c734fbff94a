' Copies price rows from one existing year and price list into one or more price lists for the
' current year. On load, the source list is filled with year/price-list pairs taken from existing
' prices, and the target list pairs every price list with today's year. Each item's value is the
' text "year;OID". Checking items decides whether the copy button is enabled. The click handler
' parses the checked values and, for each source price, either creates a matching target price or
' updates its amounts when the dx_chk_Repain box is checked.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraScheduler
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model

Public Class uc_copy_prices
    Private Sub uc_copy_prices_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Using uow As oUnitOfWork = dbHelper.NewUnitOfWork

            ' Source pairs are listed newest year first. The "year;OID" value built below is later
            ' split on ";" by the copy handler, so the order year first, then OID, must stay.
            For Each itm In (From o In uow.Query(Of Price) Select New With {.Year = o.Year,
            .Pricelist = o.Pricelist} Distinct).OrderByDescending(Function(x) x.Year).Distinct().ToList

                Dim i As New CheckedListBoxItem
                i.Value = String.Format("{0};{1}", itm.Year, itm.Pricelist.OID)
                i.Description = String.Format("{0} {1}", itm.Year, itm.Pricelist.DESCRIPTION)
                dx_chk_From.Properties.Items.Add(i)
            Next

            ' Every price list is offered with the current year, so a copy always writes into this
            ' year's prices. Price lists are sorted by description, descending.
            For Each itm In (From o In uow.Query(Of Pricelist)
                             Select New With {.OID = o.OID,
            .Description = o.DESCRIPTION} Distinct).OrderByDescending(Function(x) x.Description).ToList

                Dim i As New CheckedListBoxItem
                i.Value = String.Format("{0};{1}", Date.Today.Year, itm.OID)
                i.Description = String.Format("{0} {1}", Date.Today.Year, itm.Description)
                dx_chk_to.Properties.Items.Add(i)
            Next

        End Using
    End Sub

    ''' <summary>
    ''' Copying is allowed only with exactly one source checked and at least one target checked. The
    ''' click handler reads the source EditValue as a single "year;OID" pair.
    ''' </summary>
    Private Sub CheckedChanged()
        dx_sb_do.Enabled =
        dx_chk_From.Properties.Items.Where(
            Function(i) i.CheckState = CheckState.Checked).Count = 1 AndAlso
        dx_chk_to.Properties.Items.Where(
            Function(i) i.CheckState = CheckState.Checked).Count >
        0
    End Sub

    ''' <summary>
    ''' Both lists share this handler, so a change in either list re-evaluates the button.
    ''' </summary>
    Private Sub dx_chk_From_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles dx_chk_From.EditValueChanged,
        dx_chk_to.EditValueChanged
        CheckedChanged()
    End Sub

    Private Sub dx_sb_do_Click(sender As System.Object, e As System.EventArgs) Handles dx_sb_do.Click

        ' One unit of work serves the whole run. Each created or updated row is committed on its
        ' own, so earlier copies stay saved if a later step fails.
        Using uow As oUnitOfWork = dbHelper.NewUnitOfWork

            Try
                ' The inputs are locked because Application.DoEvents below processes UI events
                ' during the loop.
                dx_chk_From.Enabled = False
                dx_chk_to.Enabled = False
                dx_sb_do.Enabled = False

                UiHelper.View.Manager.ContainerControl.Cursor = Cursors.WaitCursor

                Dim c As Long = 0
                ' With one source checked, EditValue is one "year;OID" string: s(0) is the year
                ' and s(1) is the price list OID.
                Dim s() As String = dx_chk_From.EditValue.ToString.Split({";"}, StringSplitOptions.RemoveEmptyEntries)


                Dim DataYearPriceItem As Short = CShort(s(0))
                Dim DataYearPricelistItem As Guid = New Guid(s(1))

                Dim fromPrices = From x As Price In uow.Query(Of Price)
                                 Where x.Year = DataYearPriceItem AndAlso x.Pricelist.OID = DataYearPricelistItem

                For Each [From] In fromPrices


                    ' The target EditValue holds the checked values joined by commas. Each value
                    ' is split on ";" again into year and price list OID.
                    For Each it As String In dx_chk_to.EditValue.ToString.Split({","}, StringSplitOptions.RemoveEmptyEntries)
                        Dim s2() As String = it.ToString.Split({";"}, StringSplitOptions.RemoveEmptyEntries)


                        Dim DataYearPrice As Short = CShort(s2(0))
                        Dim DataYearPricelist As Guid = New Guid(s2(1))


                        ' A target row counts as the same price when category, quality, size,
                        ' service, unit and currency all match the source row. Only the amounts
                        ' below are copied onto it.
                        Dim lastPriceItem = (From z As Price In uow.Query(Of Price) Where z.Pricelist.OID = DataYearPricelist AndAlso
                            z.Year = DataYearPrice AndAlso
                            z.Categorie.OID = [From].Categorie.OID AndAlso
                            z.Quality.OID = [From].Quality.OID AndAlso
                            z.Size.OID = [From].Size.OID AndAlso
                            z.Service.OID = [From].Service.OID AndAlso
                            z.Unit = [From].Unit AndAlso
                            z.Currency = [From].Currency).FirstOrDefault

                        ' With no match, a new price is built from the source row, with Created
                        ' set to now.
                        If Object.Equals(lastPriceItem, Nothing) Then

                            Dim newPrice As New Price(uow) With {.Pricelist = uow.GetObjectByKey(Of Pricelist)(DataYearPricelist),
                                                         .Year = DataYearPrice,
                                                         .Categorie = [From].Categorie,
                                                         .Quality = [From].Quality,
                                                         .Size = [From].Size,
                                                         .Service = [From].Service,
                                                         .Unit = [From].Unit,
                                                         .Currency = [From].Currency,
                                                         .Value = [From].Value,
                                                         .KeepingValue = [From].KeepingValue,
                                                         .Quantity = [From].Quantity,
                                                         .MinCharge = [From].MinCharge,
                                                         .IncludeVat = [From].IncludeVat,
                                                         .Created = Date.Now}

                            uow.CommitChanges()

                        ElseIf Not Object.Equals(lastPriceItem, Nothing) AndAlso dx_chk_Repain.Checked Then
                            ' Existing rows are changed only when dx_chk_Repain is checked. Their
                            ' key fields stay as they are, and only the amount fields are
                            ' overwritten.
                            With lastPriceItem
                                .Value = [From].Value
                                .KeepingValue = [From].KeepingValue
                                .Quantity = [From].Quantity
                                .MinCharge = [From].MinCharge
                                .IncludeVat = [From].IncludeVat
                            End With

                            uow.CommitChanges()
                        End If
                    Next

                    c += 1
                    ' Progress is the share of source rows processed. For example, after 10 of 40
                    ' rows, 10 / 40 * 100 gives 25.
                    Dim i As Integer = CInt((c / fromPrices.Count) * 100)

                    ' The bar is redrawn only when the whole percentage changes, which limits how
                    ' often DoEvents runs.
                    If CInt(dx_progress.EditValue) <> i Then
                        dx_progress.EditValue = i
                        dx_progress.Refresh()
                        Application.DoEvents()
                    End If
                Next

                dx_chk_From.Enabled = True
                dx_chk_to.Enabled = True
                dx_sb_do.Enabled = True

                UiHelper.View.Manager.ContainerControl.Cursor = Cursors.Default
            Catch ex As Exception
                ' On any error the controls and cursor are restored, and the exception is not
                ' passed on. Rows committed before the error remain saved.
                dx_chk_From.Enabled = True
                dx_chk_to.Enabled = True
                dx_sb_do.Enabled = True
                UiHelper.View.Manager.ContainerControl.Cursor = Cursors.Default
            End Try
        End Using

    End Sub
End Class
