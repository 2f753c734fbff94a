' When the form is shown, this code restores the grid layout and adds a visible column for each
' persistent property of the bound class that carries the VisibleOnTableLink attribute, placed at
' that attribute's Index. Any exception is shown in a message box instead of propagating.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General
Imports NortaVan.Utils


Public Class frm_TableLink

    Private Sub frm_TableLink_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            ' The layout file name comes from the form's name, so a form named frm_TableLink uses
            ' frm_TableLink.xml.
            dx_GridView.Tag = $"{MyBase.Name}.xml"
            DevX.Grid.Initialize(dx_GridView, "")

            ' A DataSource that is not an XPCollection, or is empty, raises an exception that the
            ' Catch below reports.
            Dim X As XPCollection = dx_GridControl.DataSource
            For Each Property1 As XPMemberInfo In X.ObjectClassInfo.PersistentProperties
                If Object.Equals(Property1.FindAttributeInfo("VisibleOnTableLink"), Nothing) = False Then
                    Dim oAttribute As VisibleOnTableLink = Property1.FindAttributeInfo("VisibleOnTableLink")
                    With CType(dx_GridControl.MainView, GridView).Columns.AddField(Property1.Name)
                        .Visible = True
                        ' Two tagged properties sharing an Index compete for the same position.
                        .VisibleIndex = oAttribute.Index
                    End With
                End If
            Next
            X = Nothing

        Catch ex As Exception
            UIHelper.ShowMessageBox("Φόρτωση αρχείου εμφάνισης", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
