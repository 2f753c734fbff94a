Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors

''' <summary>
''' What a dialog that hosts the editor asks of it when it closes: CancelChanges undoes the
''' edits made to the record, ValidateEditor tells whether the close must wait.
''' </summary>
Partial Public Class oRecordEditor

    ''' <summary>
    ''' Drops the pending edit of the bound controls and reads the record again from the database,
    ''' so the edits made in the editor leave it; the other changes of its session stay. A record
    ''' not saved yet keeps its values.
    ''' </summary>
    Public Sub CancelChanges()
        If Object.Equals(Datasource, Nothing) Then Exit Sub
        BindingContext(Datasource).CancelCurrentEdit()
        If TypeOf Datasource Is DevExpress.Xpo.XPBaseObject Then CType(Datasource, DevExpress.Xpo.XPBaseObject).Reload()
    End Sub

    ''' <summary>
    ''' True when the editor cannot close with the given command: on OK, an editor of the layout
    ''' marked Required is empty (Nothing or DBNull; an empty string counts as filled), and the user
    ''' is told. Any other command never waits.
    ''' </summary>
    Public Function ValidateEditor(Command As FlyoutCommand) As Boolean
        If Command Is Nothing OrElse Command.Result <> DialogResult.OK OrElse Object.Equals(Datasource, Nothing) Then Return False
        BindingContext(Datasource).EndCurrentEdit()
        For Each ctrl As Control In LayoutControl.Controls
            Dim required = If(TypeOf ctrl Is BaseEdit, ctrl.GetType.GetProperty("Required"), Nothing)
            If required Is Nothing OrElse Not CBool(required.GetValue(ctrl)) Then Continue For
            Dim value = CType(ctrl, BaseEdit).EditValue
            If Object.Equals(value, Nothing) OrElse value Is DBNull.Value Then
                UIHelper.ShowMessageBox("Ελεγχος εγγραφής", "Παρακαλώ ελέγξτε όλα τα απαραίτητα πεδία",
                                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If
        Next
        Return False
    End Function

End Class
