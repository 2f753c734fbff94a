' Supplies the control for a document in the docking view: the handler checks the document's
' ControlName and assigns a new or looked-up control to the event's Control. Record editors get
' extra setup. A progress overlay covers the view while an editor is fetched. The editor inherits
' a Keep flag from the document's owner. A helper object is created by reflection when the active
' page names a helper type.
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.Docs
Imports DevExpress.Mvvm
Imports DevExpress.Pdf.Native.BouncyCastle.X509
Imports DevExpress.Printing.ExportHelpers
Imports DevExpress.XpoDB.Helpers
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.Tabbed
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports NortaVan.Data.Controler
Imports NortaVan.Services.SmsClient.Models
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.MyData
Imports NortaVan.Utils.Tracking

Partial Public Class UiHelper



    Private Shared Sub View_QueryControl(sender As Object, e As Views.QueryControlEventArgs)
        Dim Overlay As IOverlaySplashScreenHandle = Nothing
        ' Select Case True runs only the first case whose comparison is true, so each name maps to
        ' exactly one branch.
        Select Case True
            Case e.Document.ControlName = "oMapControl"
                e.Control = New oMapControl
            Case e.Document.ControlName = "oIndex"
                ' The document's Tag must hold a BaseContentContainer; the new index is then bound
                ' to the currently active content container as its page.
                e.Control = New oIndex(CType(e.Document.Tag, BaseContentContainer), False, True, Nothing)
                With CType(e.Control, oIndex)
                    .Page = View.ActiveContentContainer
                End With

            Case e.Document.ControlName = "oRecordEditor"

                Try
                    Overlay = SplashScreenManager.ShowOverlayForm(CType(View.Manager.ContainerControl, Control))
                    Dim Owner = DocumentOwner(e.Document)
                    ' Without an owner, Keep stays False.
                    Dim oKeep As Boolean = False
                    If Not Equals(Owner, Nothing) Then
                        oKeep = Owner.KeepControl
                    End If
                    ' The editor comes from Editors.FindEditorControl rather than a constructor.
                    ' The casts below throw if it is not an oRecordEditor or the active container
                    ' is not an EditorPage, and the Catch reports that.
                    e.Control = Editors.FindEditorControl(e.Document)
                    Dim ActivePage = CType(View.ActiveContentContainer, EditorPage)
                    Dim Editor As oRecordEditor = CType(e.Control, oRecordEditor)
                    Editor.Keep = oKeep
                    Dim ExecutingAssembly As Assembly = Assembly.GetExecutingAssembly
                    ' A helper is built only when the page declares a helper type and the editor
                    ' has none yet. Its constructor receives the editor control as its single
                    ' argument.
                    If Not Equals(ActivePage.RecordEditorHelper, Nothing) AndAlso
                   Equals(Editor.EditorHelper, Nothing) Then
                        Editor.EditorHelper = CType(ExecutingAssembly.CreateInstance(ActivePage.RecordEditorHelper.FullName, False, BindingFlags.CreateInstance, Nothing, New Object() {e.Control}, Nothing, Nothing), RecordEditorHelper)
                    End If
                Catch ex As Exception
                    SplashScreenManager.CloseOverlayForm(Overlay)
                    SendError("Σφάλμα", ex)
                Finally
                    ' Finally closes the overlay whether setup succeeded or failed.
                    SplashScreenManager.CloseOverlayForm(Overlay)
                End Try

            Case e.Document.ControlName = "uc_Incomings"
            Case e.Document.ControlName = "uc_Receipts"
                e.Control = New uc_Receipts()
            Case e.Document.ControlName = "uc_Carpets"
                e.Control = New uc_Carpets
            Case e.Document.ControlName = "uc_CallCenter"
                ' The call center control is given the content container registered under the key
                ' "CallCenter", cast to Page.
                e.Control = New uc_CallCenter(CType(View.ContentContainers("CallCenter"), Page))
            Case e.Document.ControlName = "uc_Backup"
                e.Control = New uc_Backup()
            Case e.Document.ControlName = "uc_Routes"
                e.Control = New uc_Routes()
            Case e.Document.ControlName = "LicenseInfos"
                e.Control = New MyLicenseInfos
            Case e.Document.ControlName = "HistoryGrid"
                e.Control = New DevExpress.XtraGrid.GridControl With {.Name = "HistoryGrid"}
            Case e.Document.ControlName = "Themes"
                e.Control = New DevExpress.XtraBars.Ribbon.GalleryControl With {.Name = "Themes"}
            Case e.Document.ControlName = "uc_ReportDesigner"
                e.Control = New uc_ReportDesigner
            Case e.Document.ControlName = "uc_Login"
                e.Control = New uc_Login()
            Case e.Document.ControlName = "MyNewLicense"
                e.Control = New MyNewLicense()
            Case Else
                ' Any unrecognised ControlName falls back to a MemoExEdit, so the document still
                ' receives a control.
                e.Control = New DevExpress.XtraEditors.MemoExEdit
        End Select

    End Sub

End Class
