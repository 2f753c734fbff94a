' Copies audit history into the timestamps of the audited records and then deletes that history.
' On click, audit rows are grouped by table name, and each name is matched to persistent class
' metadata. For classes keyed by Guid, each distinct audited key is loaded through one lazily
' created unit of work. Its earliest and latest audit dates become the record's Created and
' Updated values, and then its modification and audit rows are deleted by SQL. A label and a
' progress bar show progress along the way.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports NortaVan.Data.BaseObjects

Public Class uc_CleanAudits
    ''' <summary>
    ''' Created on first use of the uow property and reused afterwards, so every query, load, save
    ''' and delete in the click handler goes through the same session.
    ''' </summary>
    Private _uow As NortaVan.Data.BaseObjects.oUnitOfWork
    Private ReadOnly Property uow As NortaVan.Data.BaseObjects.oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then
                _uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            End If
            Return _uow
        End Get
    End Property


    Private Sub Dx_btn_do_Click(sender As Object, e As EventArgs) Handles dx_btn_do.Click
        Dim qq = From a As Model.Audit In New XPQuery(Of Model.Audit)(uow)
                 Group By t = a.Table Into grp = Group
                 Select Key = t, Items = grp.Count()
        Dim tcount = 0
        Dim tcountall = qq.ToList.Sum(Function(z) z.Items)
        For Each tbl In qq
            ' Shows the current table name and its audit row count.
            dx_sli_table.Text = String.Format("Πίνακας {0} - εγγραφές {1}", tbl.Key, tbl.Items)
            dx_sli_table.Update()
            Application.DoEvents()

            Dim txpo = Nothing
            ' Table names are tried in singular form first, for example "Customers" looks up class
            ' info "Customer"; other names are looked up unchanged.
            If tbl.Key.EndsWith("s") Then
                txpo = NortaVan.Data.Controler.dbHelper.ClassInfos(tbl.Key.Remove(tbl.Key.Length - 1, 1))
            Else
                txpo = NortaVan.Data.Controler.dbHelper.ClassInfos(tbl.Key)
            End If
            If Not Object.Equals(txpo, Nothing) Then
                ' Only classes whose key is stored as a Guid are processed, because audit column G
                ' holds the key and the record is cast to Model.GuidBase below.
                If DirectCast(txpo, DevExpress.Xpo.Metadata.XPClassInfo).KeyProperty.StorageType = GetType(Guid) Then
                    Dim qID = (From a As Model.Audit In New XPQuery(Of Model.Audit)(uow)
                               Where a.Table = tbl.Key
                               Group By ID = a.G Into grp = Group
                               Select New With {.Key = ID}).ToList
                    For ir = 0 To qID.Count - 1
                        Try
                            Dim trw = uow.GetObjectByKey(txpo, qID.Item(ir).Key)
                            Dim cID = qID.Item(ir)
                            If Not Object.Equals(trw, Nothing) Then
                                ' When the key has no audits in this table, isnull falls back to
                                ' dbo.DateTimeMinValue().
                                Dim qud As String =
                                     "SELECT isnull(Min(ActionDate),dbo.DateTimeMinValue()) from Audits where [Table]=@p0 and G=@p1"
                                Dim quu As String =
                                     "SELECT isnull(Max(ActionDate),dbo.DateTimeMinValue()) from Audits where [Table]=@p0 and G=@p1"
                                Dim trec = CDate(uow.ExecuteScalar(qud, New QueryParameterCollection(New OperandValue(tbl.Key), New OperandValue(cID.Key))))
                                Dim tred = CDate(uow.ExecuteScalar(quu, New QueryParameterCollection(New OperandValue(tbl.Key), New OperandValue(cID.Key))))
                                Dim tr = DirectCast(trw, Model.GuidBase)
                                ' Created gets the earliest audit date and Updated gets the
                                ' latest. Each is assigned only when it differs from the stored
                                ' value.
                                If tr.Created <> trec Then tr.Created = trec
                                If tr.Updated <> tred Then tr.Updated = tred
                                tr.Save()
                                tr = Nothing
                            End If
                            Dim sqladl1 As String = "Delete from Audits where OID in (select OID from Audits where G=@p0)"
                            Dim sqladl2 As String = "Delete from Modifications where Audit in (Select OID from Audits where OID in (select OID from Audits where G=@p0))"
                            ' Modifications are deleted first because they are found through
                            ' Audits OIDs. If the audit rows went first, this subquery would match
                            ' nothing.
                            uow.ExecuteNonQuery(sqladl2, New QueryParameterCollection(New OperandValue(cID.Key)))
                            uow.ExecuteNonQuery(sqladl1, New QueryParameterCollection(New OperandValue(cID.Key)))

                        Catch ex As Exception

                        Finally
                            ' Per-table percentage, for example ir=0 of 4 keys gives 25. The bar
                            ' is redrawn only when the value changes.
                            Dim perc = CInt(((ir + 1) / qID.Count) * 100)
                            If CInt(ProgressBarControl.EditValue) <> perc Then
                                ProgressBarControl.EditValue = perc
                                ProgressBarControl.Refresh()
                                Application.DoEvents()
                            End If

                            tcount += 1
                        End Try

                    Next
                End If
            Else

            End If
            For item = 0 To tbl.Items - 1

            Next
        Next

    End Sub

End Class
