' Bulk-creates Shelf records for one chosen warehouse and floor from a numeric range. An optional
' set of checked letters multiplies each number into several shelves. On load, the letter list and
' both lookup editors are filled from one lazily created unit of work. The create handler then
' uses that same unit of work to resolve the selected keys and save each shelf. Each generated
' code is zero-padded to a width set by the upper bound of the range. A shelf is only added when
' no existing shelf already has that code.
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Public Class uc_CreateShelves
    Inherits oXtraUserControl

#Region "Privates"
    ''' <summary>
    ''' Created on first use of uow and then reused, so the lookup data sources, the key lookups and
    ''' the new shelves all belong to one session.
    ''' </summary>
    Dim _uow As Data.BaseObjects.oUnitOfWork
    ''' <summary>
    ''' Paired by index with gr: each Latin letter becomes a checked item's value, and the gr entry
    ''' at the same position becomes its description.
    ''' </summary>
    Dim en As String() = New String() {"A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z"}
    Dim gr As String() = New String() {"Α", "Β", "Γ", "Δ", "Ε", "Φ", "G", "Η", "Ι", "J", "Κ", "Λ", "Μ", "Ν", "Ο", "Π", "Q", "Ρ", "Σ", "Τ", "U", "V", "W", "Χ", "Υ", "Ζ"}

    Private ReadOnly Property uow() As Data.BaseObjects.oUnitOfWork
        Get
            If Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property
#End Region

#Region "Events"
    ''' <summary>
    ''' Validates the selections, then walks the range From..To and commits each new shelf right
    ''' away, so later existence checks see codes added earlier in the same run.
    ''' </summary>
    Private Sub dx_sb_Create_Click(sender As Object, e As EventArgs) Handles dx_sb_Create.Click

        Dim msgTitle As String = "Καταχώρηση θέσεων"
        If Equals(dx_gle_Warehouse.EditValue, Nothing) Then UiHelper.ShowMessageBox(msgTitle, "Παρακαλώ επιλέξτε αποθήκη") : Return
        If Equals(dx_gle_Floor.EditValue, Nothing) Then UiHelper.ShowMessageBox(msgTitle, "Παρακαλώ επιλέξτε όροφο") : Return
        If dx_sp_From.EditValue > dx_sp_To.EditValue Then UiHelper.ShowMessageBox(msgTitle, "Παρακαλώ ελέγξτε τα πεδία ΑΠΟ - ΕΩΣ") : Return
        ' The pad width always follows the upper bound and overrides whatever the digits editor
        ' held; for example To = 57 gives 2, so i = 5 becomes "05".
        Select Case dx_sp_To.EditValue
            Case Is < 100 : dx_sp_Digits.EditValue = 2
            Case Is < 1000 : dx_sp_Digits.EditValue = 3
            Case Is >= 1000 : dx_sp_Digits.EditValue = 4
        End Select

        ' With no letters checked, one shelf per number is made; otherwise one per number and
        ' letter, for example "05A" with description "5" plus that item's description.
        Dim checkedItms = dx_ccbe_Letters.Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) i).ToList
        Dim whs As Warehouse = uow.GetObjectByKey(Of Warehouse)(dx_gle_Warehouse.EditValue)
        Dim flo As Floor = uow.GetObjectByKey(Of Floor)(dx_gle_Floor.EditValue)

        For i As Integer = dx_sp_From.EditValue To dx_sp_To.EditValue

            If checkedItms.Count = 0 Then
                Dim ltrCombination As String = i.ToString.PadLeft(dx_sp_Digits.EditValue, "0")

                Dim whsSqlCode As String = $"{ltrCombination}{String.Empty}"
                ' Matches on CODE alone across all shelves, not only those of the selected
                ' warehouse or floor.
                Dim shelf = (From slv As Shelf In New XPQuery(Of Shelf)(uow) Where slv.CODE = whsSqlCode Select slv).ToList
                If Not Equals(shelf, Nothing) AndAlso
                shelf.Count = 0 Then
                    With New Shelf(uow)
                        .Warehouse = whs
                        .Floor = flo
                        .CODE = whsSqlCode
                        .Counter = 0
                        .DESCRIPTION = $"{i.ToString}{String.Empty}"
                        .ENABLED = True
                        .COLOR = 16777215
                    End With
                    uow.CommitChanges()
                End If
            Else
                For Each itm In checkedItms
                    Dim ltrCombination As String = i.ToString.PadLeft(dx_sp_Digits.EditValue, "0")
                    Dim whsSqlCode As String = $"{ltrCombination}{itm.Value}"
                    Dim shelf = (From slv As Shelf In New XPQuery(Of Shelf)(uow) Where slv.CODE = whsSqlCode Select slv).ToList
                    If Not Equals(shelf, Nothing) AndAlso
                    shelf.Count = 0 Then
                        With New Shelf(uow)
                            .Warehouse = whs
                            .Floor = flo
                            .CODE = whsSqlCode
                            .Counter = 0
                            .DESCRIPTION = $"{i.ToString}{itm.Description}"
                            .ENABLED = True
                            .COLOR = 16777215
                        End With
                        uow.CommitChanges()
                    End If
                Next
            End If
            ' The division yields a Double that is rounded to Integer; for example i = 9 with To =
            ' 50 gives 20.
            Dim progressPortion As Integer = (((i + 1) / dx_sp_To.EditValue) * 100)
            ' Skips redrawing when the percentage has not changed.
            If CInt(ProgressBarControl.EditValue) = progressPortion Then Continue For
            ProgressBarControl.EditValue = progressPortion
            ProgressBarControl.Refresh()
            ' Lets the form repaint and handle input while the long loop keeps running on the UI
            ' thread.
            Application.DoEvents()
        Next
    End Sub

    Private Sub uc_CreateShelves_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        For Each itm As String In en
            ' The IndexOf lookup relies on every entry in en being unique, so each letter finds
            ' its own partner in gr.
            Dim cckItm = New DevExpress.XtraEditors.Controls.CheckedListBoxItem(itm, gr(en.ToList.IndexOf(itm)))
            dx_ccbe_Letters.Properties.Items.Add(cckItm)
        Next

        With dx_gle_Warehouse
            .Properties.DataSource = New XPCollection(Of Warehouse)(uow)
            .Properties.ValueMember = "OID"
            .Properties.DisplayMember = "DESCRIPTION"
            ' Columns are only added when missing, so loading again does not duplicate them in the
            ' popup grid.
            If Equals(.Properties.View.Columns.ColumnByFieldName("OID"), Nothing) Then .Properties.View.Columns.Add(New GridColumn With {.FieldName = "OID", .Visible = False, .Caption = "Κλειδί"})
            If Equals(.Properties.View.Columns.ColumnByFieldName("DESCRIPTION"), Nothing) Then .Properties.View.Columns.Add(New GridColumn With {.FieldName = "DESCRIPTION", .Caption = "Περιγραφή", .Visible = True, .VisibleIndex = 1})
        End With

        With dx_gle_Floor
            .Properties.DataSource = New XPCollection(Of Floor)(uow)
            .Properties.ValueMember = "OID"
            .Properties.DisplayMember = "DESCRIPTION"
            If Equals(.Properties.View.Columns.ColumnByFieldName("OID"), Nothing) Then .Properties.View.Columns.Add(New GridColumn With {.FieldName = "OID", .Visible = False, .Caption = "Κλειδί"})
            If Equals(.Properties.View.Columns.ColumnByFieldName("DESCRIPTION"), Nothing) Then .Properties.View.Columns.Add(New GridColumn With {.FieldName = "DESCRIPTION", .Caption = "Περιγραφή", .Visible = True, .VisibleIndex = 1})
        End With

    End Sub
#End Region

End Class
