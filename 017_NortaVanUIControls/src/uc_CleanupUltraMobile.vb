' Deletes scanned carpet records, either for the rows the grid in the "UltraMobile" content
' container shows under its current filter, or for the seasons the user checks. On load, the panel
' gets a disabled, checked "Φίλτρο" button in group 2 when that grid has an active filter, plus
' one season check button in group 1 per season taken from 12-digit carpet OIDs. The OK handler
' picks the delete path by whether a group 2 button exists. Both paths suspend the grid, delete
' one record at a time while advancing the progress bar, then reload a page and restore the
' cursor.
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraTab.ViewInfo
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.BaseObjects


Public Class uc_CleanupUltraMobile
    Private ReadOnly Property uow As oUnitOfWork
        Get
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property Grid As DevExpress.XtraGrid.GridControl
        Get
            Dim r_grd As DevExpress.XtraGrid.GridControl = Nothing

            ' Resolves the grid on every access by casting the "UltraMobile" container to a Page
            ' and its document control to uc_UltraMobile.
            Dim pg = DirectCast(UiHelper.View.ContentContainers("UltraMobile"), Page)
            Dim uc = DirectCast(pg.Document.Control, uc_UltraMobile)
            r_grd = uc.GridControl

            uc = Nothing
            pg = Nothing

            Return r_grd
        End Get
    End Property
    ''' <summary>
    ''' The cast assumes the grid's main view is a BandedGridView.
    ''' </summary>
    Private ReadOnly Property GridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Get
            Return CType(Grid.MainView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        End Get
    End Property


    Private Sub dx_sb_Ok_Click(sender As Object, e As EventArgs) Handles dx_sb_Ok.Click
        ' r_Cancel is True and serves as the second Case value, so that branch runs when no group
        ' 2 button was found.
        Dim r_Cancel As Boolean = True
        ' Both buttons stay disabled while deleting; the delete routines re-enable them only after
        ' their loop finishes without reaching the outer Catch.
        dx_sb_Ok.Enabled = False
        dx_sb_Cancel.Enabled = False
        dx_pbc_Progress.EditValue = 0
        dx_pbc_Progress.Refresh()



        Select Case Object.Equals((From b As WindowsUIButton In WindowsUIButtonPanel.Buttons
                                   Where b.GroupIndex = 2
                                   Select b).FirstOrDefault, Nothing)
            Case False
                ClearFiltered()
            Case r_Cancel
                ClearBySeazon()
        End Select

    End Sub


    Private Sub ClearFiltered()
        Dim r_OItems As New List(Of ScannedCarpet)
        Dim r_Ocarpet As CheckUltraCarpet
        ' RowCount and GetRow follow the grid's active filter, so only visible rows are collected,
        ' and all of them are gathered before any deletion changes the view.
        For r As Integer = 0 To GridView.RowCount - 1
            r_Ocarpet = DirectCast(GridView.GetRow(r), CheckUltraCarpet)
            r_OItems.Add(r_Ocarpet.UltraCarpet)
        Next
        Try
            UiHelper.View.Manager.ContainerControl.Cursor = Cursors.WaitCursor
            Grid.SuspendLayout()
            Dim iOrder As Long = 0
            For Each r_Rec In r_OItems
                Try
                    ' A failed delete shows a message and the loop moves on to the next record.
                    r_Rec.Delete()
                    iOrder += 1
                    Dim r_progress = CInt((iOrder + 1) / r_OItems.Count * 100)
                    ' The bar is repainted only when the integer percentage changes, and DoEvents
                    ' lets it draw while this loop holds the UI thread.
                    If CInt(dx_pbc_Progress.EditValue) <> r_progress Then
                        dx_pbc_Progress.EditValue = r_progress
                        dx_pbc_Progress.Refresh()
                        System.Windows.Forms.Application.DoEvents()
                    End If
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Ενημέρωση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next


            dx_sb_Ok.Enabled = True
            dx_sb_Cancel.Enabled = True
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs whether or not errors occurred, so the "Measurements" page is reloaded after
            ' every attempt.
            With CType(UiHelper.View.ContentContainers("Measurements"), pg_UltraMobile)
                .LoadData(Nothing, Nothing, False)
            End With
            Grid.ResumeLayout()
            UiHelper.View.Manager.ContainerControl.Cursor = Cursors.Default
        End Try


    End Sub


    Private Sub ClearBySeazon()
        ' Seasons come from the Tag of each checked group 1 button. If none is checked the list is
        ' empty, the query matches nothing and nothing is deleted.
        Dim r_seazons As List(Of Short) = (From b In WindowsUIButtonPanel.Buttons
                                           Where b.IsChecked = True AndAlso DirectCast(b, WindowsUIButton).GroupIndex = 1
                                           Select CShort(DirectCast(b, WindowsUIButton).Tag)).ToList

        Dim r_OCarpets As List(Of ScannedCarpet)
        Dim r_grd As DevExpress.XtraGrid.GridControl

        Dim r_oCarpet = (From k As ScannedCarpet In New XPQuery(Of ScannedCarpet)(uow)
                         Where r_seazons.Contains(k.Seazon)
                         Select k).ToList

        r_OCarpets = (From k In r_oCarpet
                      Select k).ToList

        r_grd = Nothing
        ' Same container lookup as the Grid property, kept in a local for the suspend and resume
        ' calls.
        With DirectCast(UiHelper.View.ContentContainers("UltraMobile"), Page)
            With DirectCast(.Document.Control, uc_UltraMobile)
                r_grd = .GridControl
            End With
        End With

        Try
            UiHelper.View.Manager.ContainerControl.Cursor = Cursors.WaitCursor
            r_grd.SuspendLayout()
            Dim iOrder As Long = 0
            For Each r_Rec In r_OCarpets
                Try
                    r_Rec.Delete()
                    iOrder += 1
                    Dim r_progress = CInt((iOrder + 1) / r_OCarpets.Count * 100)
                    If CInt(dx_pbc_Progress.EditValue) <> r_progress Then
                        dx_pbc_Progress.EditValue = r_progress
                        dx_pbc_Progress.Refresh()
                        System.Windows.Forms.Application.DoEvents()
                    End If
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Ενημέρωση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Next


            dx_sb_Ok.Enabled = True
            dx_sb_Cancel.Enabled = True
        Catch ex As Exception
            UiHelper.ShowMessageBox("Ενημέρωση είδους", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' This path reloads the "UltraMobile" container, cast to pg_UltraMobile, rather than
            ' "Measurements".
            With CType(UiHelper.View.ContentContainers("UltraMobile"), pg_UltraMobile)
                .LoadData(Nothing, Nothing, False)
            End With
            r_grd.ResumeLayout()
            UiHelper.View.Manager.ContainerControl.Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub uc_CleanupUltraMobile_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The Where keeps only 12-digit OIDs, so the first If branch is the one used. For example,
        ' 202312345678 / 100000000 gives 2023.12345678, which CInt turns into 2023.
        Dim r_seazons = (From c As ScannedCarpet In New XPQuery(Of ScannedCarpet)(uow)
                         Where c.OID.ToString.Length = 12
                         Select New With {.Seazon = If(c.OID.ToString.Length = 12, CInt(c.OID / 100000000), CInt(c.OID / 10000) + 2000)}
                         Distinct).ToList.OrderBy(Function(x) x.ToString())

        ' The group 2 button's presence is what routes OK to ClearFiltered; being disabled and
        ' pre-checked, the user cannot toggle it.
        If Not GridView.ActiveFilter.IsEmpty Then
            Dim r_All As New WindowsUIButton
            r_All.Style = ButtonStyle.CheckButton
            r_All.Caption = "Φίλτρο"
            r_All.Tag = -1
            r_All.GroupIndex = 2
            r_All.Checked = True
            r_All.Enabled = False
            Dim b1 = r_All : WindowsUIButtonPanel.Buttons.Add(b1)
        End If

        For Each s In r_seazons
            Dim r As New WindowsUIButton
            r.Style = ButtonStyle.CheckButton
            r.Caption = CStr(s.Seazon)
            r.Tag = s.Seazon
            r.GroupIndex = 1
            ' A season button is enabled only while the panel holds no buttons. So when a filter
            ' button exists every season button is disabled, and otherwise only the first one
            ' added is enabled.
            r.Enabled = WindowsUIButtonPanel.Buttons.Count <= 0
            Dim b = r : WindowsUIButtonPanel.Buttons.Add(b)
        Next
    End Sub
End Class
