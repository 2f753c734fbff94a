' Pulls scanned carpet measurements from the production web API and applies them to the carpets in
' the active page's grid. GetFromWeb makes one blocking GET, for the current year or for all
' years, and returns an empty list after showing a message on any failure. The update handler
' walks the IndexPage grid rows and matches each row to a downloaded record by OID. It then copies
' size and category, recalculates the carpet's tasks and commits through the page's unit of work.
' The clone handler instead writes the downloaded records into scanned-carpet objects behind the
' pg_UltraMobile grid, using its own unit of work, and both handlers share the collaborator loaded
' at construction.
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Net.Http
Imports System.Net.Sockets
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Public Class uc_UpdateFromApi
    ''' <summary>
    ''' Evaluated on every access. It returns the IndexPage's unit of work, or the unit of work of
    ''' the uc_UltraMobile hosted by a pg_UltraMobile. Otherwise it returns a brand-new unit of
    ''' work, so in that fallback case separate accesses do not share a session.
    ''' </summary>
    Private ReadOnly Property uow As oUnitOfWork
        Get
            If TypeOf UiHelper.View.ActiveContentContainer Is IndexPage Then
                Return CType(UiHelper.View.ActiveContentContainer, IndexPage).uow
            ElseIf TypeOf UiHelper.View.ActiveContentContainer Is pg_UltraMobile Then
                Return CType(CType(CType(UiHelper.View.ActiveContentContainer, pg_UltraMobile).Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, uc_UltraMobile).uow
            Else
                Return dbHelper.NewUnitOfWork
            End If
        End Get
    End Property

    ''' <summary>
    ''' Runs as a field initializer during construction, so the session used depends on which
    ''' container is active when the control is created. It reads the collaborator stored under the
    ''' empty Guid key and may be Nothing, which both button handlers check before doing any work.
    ''' </summary>
    Dim coll As Collaborator = uow.GetObjectByKey(GetType(Collaborator), Guid.Empty)

    Private Sub uc_UpdateFromApi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the collaborator with code 000 gets the category and shelf options. Dimension
        ' updating is offered to everyone and is on by default.
        Dim isAdmin = coll.CODE = "000"
        With dx_chk_Categories
            .Enabled = isAdmin
            .Checked = isAdmin
        End With
        With dx_chk_shelves
            .Enabled = isAdmin
            .Checked = isAdmin
        End With
        With dx_chk_dims
            .Enabled = True
            .Checked = True
        End With
    End Sub
    Private Function GetFromWeb() As List(Of NortaVan.Data.Tables.ScannedCarpet)
        Dim all As Boolean = True
        Dim r As New List(Of NortaVan.Data.Tables.ScannedCarpet)
        Dim path As String = Nothing
        ' Unchecked limits the request to the current calendar year, while checked asks for every
        ' year. Case all matches True because all is set to True above.
        Select Case dx_chk_Years.Checked
            Case False
                path = $"api/Carpets?Collaborator={coll.CODE}&Year={Date.Today.Year}"
            Case all
                path = $"api/Carpets?Collaborator={coll.CODE}"
        End Select
        Try
            CType(UiHelper.View, DevExpress.XtraBars.Docking2010.Views.BaseView).Manager.ContainerControl.Cursor = Cursors.WaitCursor
            ' Blocks on the async call, so errors raised inside the task arrive wrapped in outer
            ' exceptions. That is why the generic handler below digs through inner exceptions.
            Dim response As System.Net.Http.HttpResponseMessage = ProductionHelper.Client.GetAsync(path).Result
            ' Turns a non-success status code into an HttpRequestException, which is caught below.
            response.EnsureSuccessStatusCode()
            Dim body As Task(Of String) = response.Content.ReadAsStringAsync
            ' ReadAsAsync deserializes the body into the list that both handlers consume.
            r = response.Content.ReadAsAsync(Of IEnumerable(Of NortaVan.Data.Tables.ScannedCarpet))().Result.ToList()
        Catch ex1 As SocketException
            UiHelper.ShowMessageBox("Λήψη δεδομένων από τον διακομιστή", ex1.Message)
        Catch ex As HttpRequestException
            UiHelper.ShowMessageBox("Λήψη δεδομένων από τον διακομιστή", ex.Message)
        Catch ex As Exception
            ' Reports the deepest message found, up to three levels below the caught exception.
            ' For example, a chain of four nested exceptions shows the fourth one's text.
            If Not Equals(ex.InnerException, Nothing) Then
                If Not Equals(ex.InnerException.InnerException, Nothing) Then
                    If Not Equals(ex.InnerException.InnerException.InnerException, Nothing) Then
                        UiHelper.ShowMessageBox("Λήψη δεδομένων από τον διακομιστή", ex.InnerException.InnerException.InnerException.Message)
                    Else
                        UiHelper.ShowMessageBox("Λήψη δεδομένων από τον διακομιστή", ex.InnerException.InnerException.Message)
                    End If
                Else
                    UiHelper.ShowMessageBox("Λήψη δεδομένων από τον διακομιστή", ex.InnerException.Message)
                End If
            Else
                UiHelper.ShowMessageBox("Λήψη δεδομένων από τον διακομιστή", ex.Message)
            End If
        Finally
            CType(UiHelper.View, DevExpress.XtraBars.Docking2010.Views.BaseView).Manager.ContainerControl.Cursor = Cursors.Default
        End Try
        ' After any caught failure r is still the empty list created above, so callers see a count
        ' of zero.
        Return r
    End Function

    Public Sub Dx_btn_Update_Click(sender As Object, e As EventArgs)
        If Equals(dbHelper.Defaults.CurrentBranch, Nothing) Then
            UiHelper.ShowMessageBox("Ελεγχος υποκαταστήματος", "Δεν βρέθηκε το υποκατάστημα", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Equals(coll, Nothing) Then
            UiHelper.ShowMessageBox("Ελεγχος", "Δεν βρέθηκε ο συνεργάτης")
            Exit Sub
        End If
        If (Equals(ProductionHelper.Client, Nothing)) Then
            UiHelper.ShowMessageBox("Ελεγχος", "Πρόβλημα με τον διακομιστή")
            Exit Sub
        End If
        Dim lc As GridControl = Nothing
        Dim gv As GridView = Nothing

        Dim cc As XPCollection
        ' Expects the active container to be an IndexPage whose grid is bound through an
        ' XPBindingSource. If a cast fails, a message is shown and execution continues.
        Try
            Dim p As IndexPage = CType(UiHelper.View.ActiveContentContainer, IndexPage)
            lc = p.Grid
            gv = lc.MainView
            cc = CType(p.Grid.DataSource, XPBindingSource).DataSource
            p = Nothing
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση από παραγωγή - 1 ", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            CType(UiHelper.View, DevExpress.XtraBars.Docking2010.Views.BaseView).Manager.ContainerControl.Cursor = Cursors.WaitCursor
            dx_btn_Update.Enabled = False
            Dim lst = GetFromWeb()
            ' With nothing to apply the handler returns early, but the Finally block still
            ' restores the grid, the button and the cursor.
            If lst.Count = 0 Then
                Exit Sub
            End If
            ' Suspends grid repainting while rows are edited, and EndUpdate in the outer Finally
            ' resumes it.
            lc.BeginUpdate()
            Dim cnt = CType(lc.MainView, GridView).RowCount
            Dim s As String = ""
            For i = 0 To cnt - 1
                Try
                    Dim eqv = CType(gv.GetRow(i), Carpet)
                    If Equals(eqv, Nothing) Then
                        Continue For
                    End If
                    ' Matches by OID, and when several downloaded records share an OID the first
                    ' one wins.
                    Dim eqw = lst.Where(Function(c) c.OID = eqv.OID).Select(Function(c) c).FirstOrDefault
                    If Equals(eqw, Nothing) Then
                        ' Collects each OID that has no server record, one per line after a
                        ' leading line feed, for the clipboard at the end.
                        s = $"{s}{vbLf}{eqv.OID}"
                        Continue For
                    End If
                    If dx_chk_Categories.Checked Then
                    End If
                    If dx_chk_dims.Checked Then
                        ' Areas are compared after rounding to two decimals, and only a positive
                        ' server area is applied. For example, local 2.00 x 3.00 = 6.00 against
                        ' server 2.05 x 3.00 = 6.15 copies both sides, while server 0 x 3.00
                        ' leaves the carpet as it is. Equal areas with swapped sides, such as 2 x
                        ' 3 against 3 x 2, are also left unchanged.
                        If Not Equals(eqw, Nothing) AndAlso Math.Round(eqv.Length * eqv.Width, 2) <> Math.Round(eqw.Length * eqw.Width, 2) AndAlso Math.Round(eqw.Length * eqw.Width, 2) > 0 Then
                            eqv.Length = eqw.Length
                            eqv.Width = eqw.Width
                        End If
                    End If
                    If dx_chk_shelves.Checked Then

                    End If
                    ' A server category of 0 is ignored. Otherwise the local Categorie with a
                    ' matching PLC_CODE is assigned, and a code with no match keeps the current
                    ' category.
                    If Not eqw.UltraCategory = 0 Then
                        Dim categorie = (From x In eqv.Session.Query(Of Categorie)()
                            Where x.PLC_CODE = eqw.UltraCategory
                            Select x).FirstOrDefault()
                        If Not Equals(categorie, Nothing) Then
                            eqv.Categorie = categorie
                        End If
                    End If
                    ' Recomputes every task of the carpet after its size or category may have
                    ' changed, using a fresh CarpetInfos for each task.
                    For Each r As Task In eqv.CarpetDetails
                        Dim ci As New CarpetInfos(eqv)
                        ci.CalculateTask(r, False, Nothing, False)
                        ci = Nothing
                    Next
                    eqv.UpdatedFrom = NortaVan.Core.General.UpdatedFrom.Scanned
                    ' Commits after each row, so a failure on a later row does not undo earlier
                    ' ones. On an IndexPage this is the page's own session, which owns the grid
                    ' rows.
                    uow.CommitChanges()
                Catch ex As Exception
                    ' A failure on one row is reported together with that carpet's OID, and the
                    ' loop moves on to the next row.
                    Dim msg = $"{gv.GetRow(i).OID} - {ex.Message}"
                    UiHelper.ShowMessageBox("Ενημέρωση ειδών από παραγωγή", msg)
                Finally
                    ' The percentage uses floating division and then rounds. For example, with 3
                    ' rows, i = 0 gives 33 and i = 1 gives 67. The bar is repainted and pending
                    ' messages are pumped only when the value changes.
                    Dim ct = CInt(((i + 1) / cnt) * 100)
                    If Not (CInt(dx_pbc_Progress.EditValue) = ct) Then
                        dx_pbc_Progress.EditValue = ct
                        dx_pbc_Progress.Refresh()
                        Windows.Forms.Application.DoEvents()
                    End If
                End Try
            Next

            ' Leaves the unmatched OIDs on the clipboard for the user.
            If Not Equals(s, Nothing) AndAlso s.Length > 0 Then
                Clipboard.SetText(s)
            End If
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση από παραγωγή", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            lc.EndUpdate()
            lc.RefreshDataSource()
            dx_btn_Update.Enabled = True
            CType(UiHelper.View, DevExpress.XtraBars.Docking2010.Views.BaseView).Manager.ContainerControl.Cursor = Cursors.Default
        End Try
    End Sub

    Sub Dx_btn_Clone_Click(sender As Object, e As EventArgs)
        If Equals(dbHelper.Defaults.CurrentBranch, Nothing) Then
            UiHelper.ShowMessageBox("Ελεγχος υποκαταστήματος", "Δεν βρέθηκε το υποκατάστημα", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Equals(coll, Nothing) Then
            UiHelper.ShowMessageBox("Ελεγχος", "Δεν βρέθηκε ο συνεργάτης")
            Exit Sub
        End If
        If (Equals(ProductionHelper.Client, Nothing)) Then
            UiHelper.ShowMessageBox("Ελεγχος", "Πρόβλημα με τον διακομιστή")
            Exit Sub
        End If
        Dim lc As GridControl = Nothing
        Dim gv As GridView = Nothing
        Dim cc As New List(Of CheckUltraCarpet)
        Try
            ' Expects a pg_UltraMobile whose uc_UltraMobile grid is bound directly to a List of
            ' CheckUltraCarpet.
            Dim p As pg_UltraMobile = CType(UiHelper.View.ActiveContentContainer, pg_UltraMobile)
            lc = CType(p.Document.Control, uc_UltraMobile).GridControl
            gv = lc.MainView
            cc = lc.DataSource
            p = Nothing
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση από παραγωγή - 1 ", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try

            CType(UiHelper.View, DevExpress.XtraBars.Docking2010.Views.BaseView).Manager.ContainerControl.Cursor = Cursors.WaitCursor
            dx_btn_Update.Enabled = False
            Dim lst = GetFromWeb()
            lc.BeginUpdate()
            ' A local unit of work that shadows the uow property, so these writes commit
            ' independently of the page's session.
            Using uow = dbHelper.NewUnitOfWork
                For Each s In lst
                    Try

                        ' Looks for an existing grid entry with the same OID to decide between
                        ' creating a new record and updating an existing one.
                        Dim ch = cc.Where(Function(c) c.OID = s.OID).FirstOrDefault
                        If Equals(ch, Nothing) Then
                            Try
                                ' With no grid entry, a new ScannedCarpet is created in the local
                                ' session from the server values and committed at once. On
                                ' failure, DropChanges discards it so the next record starts from
                                ' a clean session.
                                Dim r As New ScannedCarpet(uow) With {.OID = s.OID, .Length = s.Length, .Width = s.Width, .UltraCategory = s.UltraCategory}
                                uow.CommitChanges()
                            Catch ex1 As Exception
                                uow.DropChanges()
                                UiHelper.ShowMessageBox("Ενημέρωση ειδών από παραγωγή", ex1.Message)
                            End Try
                        Else
                            Try
                                ' Reloads the entry's underlying persistent object in the local
                                ' session by class and key, then overwrites its OID and size. The
                                ' category is not copied on this path.
                                Dim eps = uow.GetObjectByKey(ch.UltraCarpet.ClassInfo, ch.UltraCarpet.OID)
                                With eps
                                    .OID = s.OID
                                    .Length = s.Length
                                    .Width = s.Width
                                End With
                                uow.CommitChanges()
                            Catch ex2 As Exception
                                uow.DropChanges()
                                UiHelper.ShowMessageBox("Ενημέρωση ειδών από παραγωγή", ex2.Message)
                            End Try
                        End If
                    Catch ex As Exception
                        UiHelper.ShowMessageBox("Ενημέρωση ειδών από παραγωγή", ex.Message)
                    Finally
                        ' The position comes from IndexOf, which returns the first match, so
                        ' duplicate records report the same percentage.
                        Dim ct = CInt(((lst.IndexOf(s) + 1) / lst.Count) * 100)
                        If Not (CInt(dx_pbc_Progress.EditValue) = ct) Then
                            dx_pbc_Progress.EditValue = ct
                            dx_pbc_Progress.Refresh()
                            Windows.Forms.Application.DoEvents()
                        End If
                    End Try
                Next
            End Using

        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση από παραγωγή", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs even after a failed fetch or loop, ending the grid update, re-enabling the
            ' update button and restoring the cursor.
            lc.EndUpdate()
            lc.RefreshDataSource()
            dx_btn_Update.Enabled = True
            CType(UiHelper.View, DevExpress.XtraBars.Docking2010.Views.BaseView).Manager.ContainerControl.Cursor = Cursors.Default
        End Try

    End Sub

End Class
