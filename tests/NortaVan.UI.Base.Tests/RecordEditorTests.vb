Imports DevExpress.XtraEditors

Public Class RecordEditorTests

    <Fact>
    Public Sub RecordEditor_SavesAnEditedValueThroughItsBindings()
        Db.Connect()
        Dim oid As Guid
        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Dim item As New Item(uow) With {.DESCRIPTION = "Wash", .Price = 12.5D}
            uow.CommitChanges()
            oid = item.OID
        End Using
        Dim record = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectByKey(Of Item)(oid)
        Dim info = record.ClassInfo

        ' The form layout of the table as the layout server hands it out, kept where the editor looks first.
        Using shipped As New oRecordEditor(info)
            Directory.CreateDirectory(Path.GetDirectoryName(shipped.LayoutFile))
            shipped.LayoutControl.SaveLayoutToXml(shipped.LayoutFile)
        End Using

        Using form As New System.Windows.Forms.Form(), editor As New oRecordEditor(info)
            form.Controls.Add(editor)
            form.CreateControl()
            editor.AssignDataSource(record)
            Dim description = editor.LayoutControl.Controls.OfType(Of BaseEdit)().Single(Function(c) Equals(c.Tag, "DESCRIPTION"))
            Assert.Equal("Wash", description.EditValue)
            description.EditValue = "Wash and dry"
            Dim saved As Boolean
            editor.SaveRecord(Sub() saved = True)
            Assert.True(saved)
        End Using

        Using uow = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
            Assert.Equal("Wash and dry", uow.GetObjectByKey(Of Item)(oid).DESCRIPTION)
        End Using
    End Sub

End Class
