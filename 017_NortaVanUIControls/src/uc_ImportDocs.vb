Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid

''' <summary>
''' The flyout that imports the receipt documents of the mobile app (pg_UltraMobileDocs gives the appointments, the
''' SQLite index page the uploaded files): ImportHelper does the work in the chosen mode, the bar shows its progress
''' and the grid lists its result rows.
''' </summary>
Public Class uc_ImportDocs
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private WithEvents _Helper As ImportHelper
    Private WithEvents dx_sb_Ok As New SimpleButton With {.Text = "Εισαγωγή", .Dock = DockStyle.Right, .Width = 150}
    Private ReadOnly dx_sb_Cancel As New SimpleButton With {.Text = "Ακυρο", .Dock = DockStyle.Right, .Width = 150, .DialogResult = DialogResult.Cancel}
    Private ReadOnly dx_pbc_Progress As New ProgressBarControl With {.Dock = DockStyle.Fill}
    Private ReadOnly dx_rg_Actions As New RadioGroup With {.Dock = DockStyle.Top, .Height = 120}
    Private ReadOnly dx_gc_Results As New GridControl With {.Dock = DockStyle.Fill}

    Public Sub New(Apps As List(Of NortaVan.Data.UltraMobile.Model.Appointment))
        Me.New(New ImportHelper(Apps))
    End Sub

    Public Sub New(Files As List(Of NortaVan.Data.PersistentObjects.Model.Sqlite))
        Me.New(New ImportHelper(Files))
    End Sub

    Private Sub New(Helper As ImportHelper)
        _Helper = Helper
        ' The values are ImportHelper.Import's modes.
        dx_rg_Actions.Properties.Items.AddRange(New RadioGroupItem() {
            New RadioGroupItem(CShort(0), "Εισαγωγή παραλαβών"),
            New RadioGroupItem(CShort(1), "Ενημέρωση φύλαξης"),
            New RadioGroupItem(CShort(2), "Ραντεβού χωρίς κύρια εργασία"),
            New RadioGroupItem(CShort(3), "Ενημέρωση πελατών")})
        dx_rg_Actions.EditValue = CShort(0)
        Dim bottom As New Panel With {.Dock = DockStyle.Bottom, .Height = 40}
        bottom.Controls.Add(dx_pbc_Progress)
        bottom.Controls.Add(dx_sb_Ok)
        bottom.Controls.Add(dx_sb_Cancel)
        Controls.Add(dx_gc_Results)
        Controls.Add(dx_rg_Actions)
        Controls.Add(bottom)
    End Sub

    Private Sub dx_sb_Ok_Click(sender As Object, e As EventArgs) Handles dx_sb_Ok.Click
        dx_sb_Ok.Enabled = False
        dx_sb_Cancel.Enabled = False
        dx_pbc_Progress.EditValue = 0
        Cursor = Cursors.WaitCursor
        Try
            _Helper.Import(CShort(dx_rg_Actions.EditValue))
        Catch ex As Exception
            UiHelper.ShowMessageBox("Εισαγωγή παραστατικών παραλαβής", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' A new list each time, so the grid shows the rows of this run.
            dx_gc_Results.DataSource = _Helper.results.ToList
            Cursor = Cursors.Default
            dx_sb_Ok.Enabled = True
            dx_sb_Cancel.Enabled = True
        End Try
    End Sub

    Private Sub Helper_OnProgress(sender As Object, e As ImportHelper.PercentEventArgs) Handles _Helper.OnProgress
        dx_pbc_Progress.EditValue = e.Percent
        dx_pbc_Progress.Refresh()
    End Sub

End Class
