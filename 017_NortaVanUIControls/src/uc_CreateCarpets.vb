' A user control that bulk-creates Carpet records, each paired with a new Task for a chosen
' Service, across a range of sequence numbers. All lookups and new objects share one lazily
' created unit of work. On load it sets the year and fills the collaborator, category and service
' pickers with their defaults. Clicking create checks the range and locks the inputs. It then
' builds each key, skips keys that already exist, and updates a progress bar. Finally it commits
' once, or drops every pending change on error.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model

Public Class uc_CreateCarpets

    Dim _uow As oUnitOfWork
    ''' <summary>
    ''' Created on first access and reused afterwards, so picker lookups and new carpets belong to
    ''' the same session and are committed together.
    ''' </summary>
    Private ReadOnly Property uow As oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles dx_sb_Create.Click

        ' Rejects a range whose end is below its start.
        If dx_spn_Pieces.EditValue < dx_spe_From.EditValue Then
            XtraMessageBox.Show("Ελέγξε τους κωδικούς")
            Exit Sub
        End If

        Dim ClassCarpets As XPClassInfo = dbHelper.ClassInfos("Carpet")
        Try
            Cursor = Cursors.WaitCursor


            dx_se_Year.Enabled = False
            dx_spe_From.Enabled = False
            dx_spn_Pieces.Enabled = False
            dx_sb_Create.Enabled = False
            dx_se_Collaborator.Enabled = False
            dx_gle_Category.Enabled = False
            dx_gle_Service.Enabled = False
            Dim Shelf As Shelf = uow.GetObjectByKey(dbHelper.ClassInfos("Shelf"), Guid.Empty, True)
            Dim Year As Integer = dx_se_Year.EditValue
            Dim Collab As Integer = dx_se_Collaborator.EditValue
            Dim Category As Categorie = uow.GetObjectByKey(GetType(Categorie), dx_gle_Category.EditValue)
            Dim Service As Service = uow.GetObjectByKey(GetType(Service), dx_gle_Service.EditValue)

            Dim _from As Integer = dx_spe_From.EditValue
            Dim _to As Integer = dx_spn_Pieces.EditValue

            For i As Integer = _from To _to

                ' The numeric string is implicitly converted to Long. For example, collaborator 7
                ' and i 15 add the digits 007 and 00015 after the four-digit year.
                Dim OID As Long = String.Format("{0:0000}{1:000}{2:00000}", Year, Collab, i)
                ' Existing codes are skipped, so repeating a range creates only the missing ones.
                If Object.Equals(uow.GetObjectByKey(ClassCarpets, OID, True), Nothing) Then

                    Dim cart = New Carpet(uow, OID, Category, Shelf)
                    Dim task = New Task(uow, cart, Service)

                End If
                ' Division here is floating point, and the result is rounded on assignment. For
                ' example, from 1 to 4 with i 2 gives 2/4*100 = 50.
                Dim Progress As Integer = ((i - _from + 1) / (_to - _from + 1)) * 100

                ' Repaints only when the percentage changes, which keeps large ranges from
                ' refreshing on every item.
                If CInt(ProgressBarControl1.EditValue) = Progress Then Continue For
                ProgressBarControl1.EditValue = Progress
                ProgressBarControl1.Refresh()

                ' Lets the window repaint during the loop. The disabled inputs prevent a second
                ' run from starting meanwhile.
                Application.DoEvents()


            Next
            ' Commits only when something new was created.
            If uow.GetObjectsToSave.Count > 0 Then uow.CommitChanges()

        Catch ex As Exception
            UiHelper.ShowMessageBox("Δημιουργία κωδικών", ex.Message)
            ' Discards all carpets and tasks from this run, so a failure saves none of them.
            uow.DropChanges()

        Finally

            dx_se_Year.Enabled = True
            dx_spe_From.Enabled = True
            dx_spn_Pieces.Enabled = True
            dx_sb_Create.Enabled = True
            dx_se_Collaborator.Enabled = True
            dx_gle_Category.Enabled = True
            dx_gle_Service.Enabled = True
            dx_sb_Create.Focus()
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub uc_CreateCarpets_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dx_se_Year.EditValue = Date.Now.Year
        FillCombos()
    End Sub

    Private Sub FillCombos()

        ' Collaborator codes are converted to Integer so the selected value matches the Integer
        ' read by the create handler.
        dx_se_Collaborator.Properties.DataSource = New XPQuery(Of Collaborator)(uow).Select(Function(c) New With {.OID = CInt(c.CODE), .DES = c.DESCRIPTION}).ToList
        dx_se_Collaborator.Properties.ValueMember = "OID"
        dx_se_Collaborator.Properties.DisplayMember = "DES"


        Dim defService As Service = dbHelper.Defaults.GetDefaultValue(uow, "Service")
        Dim defCategorie As Categorie = dbHelper.Defaults.GetDefaultValue(uow, "Categorie")

        With dx_gle_Category.Properties

            .DataSource = New XPQuery(Of Categorie)(uow).Select(Function(c) New With {.OID = c.OID, .DES = c.DESCRIPTION}).ToList
            .PopulateViewColumns()
            .ValueMember = "OID"
            .DisplayMember = "DES"
            ' Hides the key column so only descriptions show.
            .View.Columns(0).Visible = False
        End With

        With dx_gle_Service.Properties
            .DataSource = New XPQuery(Of Service)(uow).Select(Function(c) New With {.OID = c.OID, .DES = c.DESCRIPTION}).ToList
            .PopulateViewColumns()
            .ValueMember = "OID"
            .DisplayMember = "DES"
            .View.Columns(0).Visible = False
        End With

        ' Preselects the configured default, or sets an empty Guid when none exists.
        If Object.Equals(defCategorie, Nothing) Then dx_gle_Category.EditValue = Guid.Empty Else dx_gle_Category.EditValue = defCategorie.OID
        If Object.Equals(defService, Nothing) Then dx_gle_Service.EditValue = Guid.Empty Else dx_gle_Service.EditValue = defService.OID

    End Sub


End Class
