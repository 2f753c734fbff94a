Imports DevExpress.XtraEditors

Public Class RecordEditorTests

    <Fact>
    Public Sub RecordEditor_SavesAnEditedValueThroughItsBindings()
        Db.Connect()
        Dim info = NortaVan.Data.PersistentObjects.dbHelper.Session.GetClassInfo(GetType(Item))
        Dim oid As Guid

        Using form As New System.Windows.Forms.Form(), editor As New oRecordEditor(info)
            form.Controls.Add(editor)
            ' A new record made by the editor, prefilled as a caller hands its values in.
            editor.AssignDataSource(Nothing, {New oRecordEditor.FieldValue("DESCRIPTION", "Wash")})
            Dim description = editor.LayoutControl.Controls.OfType(Of BaseEdit)().Single(Function(c) Equals(c.Tag, "DESCRIPTION"))
            ' Bindings move values once the editor has a window handle, as it has on screen.
            Dim handle = description.Handle
            Assert.Equal("Wash", description.EditValue)
            description.EditValue = "Wash and dry"
            Dim saved As Boolean
            editor.SaveRecord(Sub() saved = True)
            Assert.True(saved)
            oid = CType(editor.Datasource, Item).OID
        End Using

        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Assert.Equal("Wash and dry", uow.GetObjectByKey(Of Item)(oid).DESCRIPTION)
        End Using
    End Sub

End Class
