' Adapts a dashboard index page by replacing the page's toolbar click handler with its own
' dispatcher and adding an Import button. Add creates a new dashboard in a fresh unit of work and
' Edit reloads the focused one by key; both hand the object to the shared designer with this page
' as parent and switch to it. Import reads an XML file into a new dashboard's content and commits
' it through the helper's unit of work.
Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects

Namespace Helpers.Indexes
<oIndexHelperInfos(GetType(Data.PersistentObjects.Model.Dashboard))> _
Public Class Dashboard
    Inherits IndexHelper


    Public Sub New(ByVal Index As oIndex)
        MyBase.New(Index)

        If TypeOf (Index.Page) Is IndexPage Then
            With CType(Index.Page, IndexPage)
                ' Removing the page's own handler first means toolbar clicks are routed only
                ' through the dispatcher below.
                RemoveHandler .ButtonClick, AddressOf .IndexPage_ButtonClick
                AddHandler .ButtonClick, AddressOf Me.IndexPage_ButtonClick
            End With

            With Page.Buttons
                .Add(Import)
            End With

        End If
    End Sub

#Region "Toolbar Buttons"

    Private _import As DevExpress.XtraBars.Docking2010.WindowsUIButton
    ''' <summary>
    ''' Created on first access and reused afterwards, so the constructor adds one instance. Caption
    ''' and image are looked up in resources by the enum member's name, and the Tag keeps the enum
    ''' value that the click dispatcher switches on.
    ''' </summary>
    Private ReadOnly Property Import As DevExpress.XtraBars.Docking2010.WindowsUIButton
        Get
            If Equals(_import, Nothing) Then
                _import = New DevExpress.XtraBars.Docking2010.WindowsUIButton


                With _import
                    Dim e As Core.General.Buttons = Buttons.Import
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(e.ToString)
                    .Image = Core.Resources.Images.ButtonImages.ResourceManager.GetObject(e.ToString)
                    .Tag = e
                    .ImageLocation = 3
                End With

            End If

            Return _import
        End Get
    End Property

#End Region
    Public Overridable Sub IndexPage_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        ' Buttons are identified by the enum stored in their Tag; cases with no statement are
        ' accepted and do nothing.
        Select Case CType(CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag, Buttons)
            Case Buttons.Refresh
                Page.OnRefreshButtonClick()
            Case Buttons.Add
                OnAddButtonClick()
            Case Buttons.Import
                OnImportButtonClick()
            Case Buttons.Edit
                OnEditButtonClick()
            Case Buttons.EditSeperate
            Case Buttons.openSeperate
            Case Buttons.Delete
                Page.OnDeleteButtonClick()
            Case Buttons.Filter
                Page.Filters.ShowPopup()
            Case Buttons.Merge
            Case Buttons.Change
            Case Buttons.Copy
            Case Buttons.SendMail
            Case Buttons.SendFax
        End Select

    End Sub

    Public Sub OnAddButtonClick()
        ' Uses a new unit of work rather than the helper's own, with a fresh Guid as key and a
        ' fixed default description.
        Dim rw As Data.PersistentObjects.Model.Dashboard = New Data.PersistentObjects.Model.Dashboard(Data.Controler.dbHelper.NewUnitOfWork)
        rw.OID = System.Guid.NewGuid
        rw.Description = "Νέο στατιστικό"

        With UiHelper.Designer
            .Parent = Page
            .Assign(rw)
        End With

        UiHelper.View.ActivateContainer(UiHelper.Designer)
    End Sub
    Public Sub OnEditButtonClick()
        ' Fetches the focused row again through the helper's unit of work by class info and key so
        ' the designer edits an object from that session.
        Dim rw As Data.PersistentObjects.Model.Dashboard = uow.GetObjectByKey(View.GetFocusedRow().ClassInfo, View.GetFocusedRow().OID)

        With UiHelper.Designer
            .Parent = Page
            .Assign(rw)
        End With

        UiHelper.View.ActivateContainer(UiHelper.Designer)
    End Sub

    Public Sub OnImportButtonClick()
        Dim oFDialog As DevExpress.XtraEditors.XtraOpenFileDialog = New DevExpress.XtraEditors.XtraOpenFileDialog
        oFDialog.Title = "Επιλογή αρχείου στατιστικών"
        oFDialog.Filter = "Αρχείο στατιστικών (*.xml)|*.xml"
        oFDialog.RestoreDirectory = True
        oFDialog.InitialDirectory = Application.StartupPath

        Dim sFilesSelected As String = Nothing

        If oFDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            Using cnv As New GetBytes

                Try
                    Dim dd As New Data.PersistentObjects.Model.Dashboard(uow)
                    dd.Content = cnv.XMLtoByte(oFDialog.FileName)
                    ' The description comes from the file name with .xml removed, so Sales.xml
                    ' becomes Sales.
                    dd.Description = oFDialog.SafeFileName.Replace(".xml", "")
                    uow.CommitChanges()
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Εισαγωγή στατιστικών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try


            End Using

        Else


        End If

    End Sub


End Class
End Namespace
