' Hosts a rich-text user control as this page's document and edits a Word record through it, with
' Save and Cancel buttons. Save stores the editor's document as OpenXml bytes in the record's
' Content member, ends the binding edit, commits only when changes exist, and then calls
' OnSaveRecord and reactivates the parent. Cancel confirms before discarding changes to a new or
' modified record, using the nested unit of work. It then passes the record to OnCancel or returns
' to the parent container. Buttons other than Save and Cancel get no handling here.
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo.DB.Exceptions
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraRichEdit


Partial Public Class pg_Word
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page


    Public Sub New()
        InitializeComponent()

        Caption = "NortaVan"
        Subtitle = "Επεξεργασία κειμένου"

        Dim content As New uc_Word

        ' Editor and Datasource cast Document's control, so this assignment must come before
        ' either is used.
        Document = UiHelper.View.AddDocument(content)
        UiHelper.View.ContentContainers.Add(Me)


        ' Each Tag holds its enum value for ButtonClick. Caption and image come from resources
        ' keyed by the enum name, such as "Cancel".
        Dim _buttonarray() As Core.General.Buttons = New Core.General.Buttons() {
        Core.General.Buttons.Save, Core.General.Buttons.Cancel}
        For Each item In _buttonarray
            Dim button As New DevExpress.XtraBars.Docking2010.WindowsUIButton
            With button

                .Caption = Core.Resources.Captions.Buttons.ResourceManager.GetString(item.ToString)
                .Image = Core.Resources.Images.ButtonImages.ResourceManager.GetObject(item.ToString)
                .Tag = item


            End With
            Buttons.Add(button)

        Next
    End Sub
    Private ReadOnly Property Editor As uc_Word
        Get
            Return CType(CType(Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, uc_Word)
        End Get
    End Property
    Private ReadOnly Property Datasource As Data.PersistentObjects.Model.Word
        Get
            Return Editor.Datasource
        End Get
    End Property

    Private Sub pg_Word_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles MyBase.ButtonClick

        Select Case CType(CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag, Core.General.Buttons)
            Case Core.General.Buttons.Save
                Try

                    Dim _Session As Data.BaseObjects.oUnitOfWork = Datasource.Session
                    With Editor
                        ' Copies the rich-text document into Content before the binding edit ends,
                        ' so the commit check below sees the new bytes.
                        Datasource.SetMemberValue("Content", .RichEditControl.Document.SaveDocument(DevExpress.XtraRichEdit.DocumentFormat.OpenXml))
                    End With
                    Editor.BindingContext(Datasource).EndCurrentEdit()

                    If _Session.GetObjectsToSave.Count > 0 Then _Session.CommitChanges()


                    If Not Object.Equals(OnSaveRecord, Nothing) Then
                        OnSaveRecord(Datasource)
                        UiHelper.View.ActivateContainer(Parent)
                    End If

                Catch ex As ConstraintViolationException

                    UiHelper.ShowMessageBox("Αποθήκευση εγγραφής", Global.NortaVan.Core.Resources.XpoExeptions.ConstraintViolationException, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Catch ex As Exception
                    Throw ex
                End Try
            Case Core.General.Buttons.Cancel
                OnCancelButtonClick()
        End Select

    End Sub
    Protected Friend Sub OnCancelButtonClick()
        ' Flushes pending bound edits so the change check counts them.
        CType(Document, BaseDocument).Control.BindingContext(Datasource).EndCurrentEdit()

        ' New records always prompt, since IsNewObject is true even without edits. Existing ones
        ' prompt only when the unit of work has objects to save.
        If Datasource.Session.IsNewObject(Datasource) OrElse Datasource.Session.GetObjectsToSave.Count > 0 Then

            Select Case UiHelper.ShowMessageBox("Ελεγχοι εγγραφών", "Η εγγραφή έχει αλλάξει . Θέλετε να ακυρώσετε τις αλλαγές ?", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
                Case DialogResult.OK
                    ' Requires a NestedUnitOfWork session, or DirectCast throws. Changes are
                    ' dropped and the record is reloaded to its stored values.
                    With DirectCast(Datasource.Session, DevExpress.Xpo.NestedUnitOfWork)
                        .DropChanges()
                        Datasource.Reload()
                    End With
                Case DialogResult.Cancel
                    Exit Sub

            End Select


        End If

        ' When OnCancel is set it receives the record; otherwise the page returns to its parent
        ' container.
        If Not (OnCancel Is Nothing) Then
            OnCancel(Datasource)
        Else
            UiHelper.View.ActivateContainer(Parent)
        End If
    End Sub


End Class
