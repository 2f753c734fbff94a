' Hosts a record editor for one persistent class inside a flyout, with a design action that opens
' the editor's layout customization. The view's QueryControl creates the editor only for the
' document named Edit. AssignData therefore keeps the row in a field and binds it at once if the
' editor exists, otherwise ControlLoaded binds it later. Saving, from the Save button or on hiding
' with pending changes, requires the row's session to be a NestedUnitOfWork.
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Base
Imports DevExpress.XtraBars.Docking2010.Views.WIndowsUI
Imports DevExpress.Utils
Imports NortaVan.Core


Partial Public Class oFlyoutEdit
    Inherits oFlyoutPanelControlBase
    ''' <summary>
    ''' Class metadata given to the constructor; QueryControl casts it to XPClassInfo to build the
    ''' editor and to look up the page caption.
    ''' </summary>
    Protected Friend _infos As ReflectionClassInfo
    Public ReadOnly Property infos As ReflectionClassInfo
        Get
            Return _infos
        End Get
    End Property
    Sub New()
        InitializeComponent()
    End Sub

    Public ReadOnly Property RecordEditor As oRecordEditor
        Get
            Return CType(Me.EditorPage.Document.Control, oRecordEditor)
        End Get
    End Property
    Sub New(ByVal classInfo As ReflectionClassInfo, Optional OwnerControl As Control = Nothing)
        Options.AnchorType = CType(5, DevExpress.Utils.Win.PopupToolWindowAnchor)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        With Options
            .CloseOnHidingOwner = True
            .CloseOnOuterClick = True
        End With
        Me.Width = 500
        Me.OwnerControl = OwnerControl
        Me._infos = classInfo
        ' The design action is always enabled and runs actionFunction.
        Dim _arangeAction As DelegateAction = New DelegateAction(AddressOf canExecuteFunction, AddressOf actionFunction)
        With _arangeAction
            .Caption = "Σχεδιασμός"
            .Type = CType(2, ActionType)
            .Edge = CType(1, ActionEdge)
            .Behavior = CType(1, ActionBehavior)
        End With
        Me.EditorPage.Actions.Add(_arangeAction)
    End Sub
    Function canExecuteFunction() As Boolean
        Return True
    End Function

    Sub actionFunction()
        Try
            RecordEditor.LayoutControl.ShowCustomizationForm()

            ' Turned off so that clicks in the customization window, which lies outside the
            ' flyout, do not close the flyout while the layout is being edited.
            Options.CloseOnOuterClick = False
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message)
        End Try
    End Sub
    Function canExecuteSaveWorkFunction() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Last row passed to AssignData, kept so ControlLoaded can bind it once the editor control
    ''' exists.
    ''' </summary>
    Dim Datasource As Object
    Public Sub AssignData(Row As XPCustomObject)
        Datasource = Row
        If Not Equals(RecordEditor, Nothing) Then
            RecordEditor.AssignDataSource(Datasource, Nothing)
        End If
    End Sub
    Private Sub WindowsUIView_QueryControl(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.QueryControlEventArgs) Handles WindowsUIView.QueryControl
        Select Case e.Document.ControlName
            Case "Edit"
                e.Control = New oRecordEditor(CType(infos, XPClassInfo), Nothing, False)
                With Me.EditorPage
                    ' The table's resource string is split on semicolons and the second part
                    ' becomes the caption, e.g. "x;Customers" gives "Customers"; a string with no
                    ' semicolon throws here.
                    .Caption = Resources.Tables.ResourceManager.GetString(CType(infos, XPClassInfo).TableName).Split(";"c)(1)
                End With
        End Select
    End Sub


    Private Sub oFlyoutEdit_Hiding(sender As Object, e As FlyoutPanelEventArgs) Handles Me.Hiding

        ' The prompt appears only when there is a row and its session has unsaved objects;
        ' otherwise the handler does nothing.
        If Not Equals(RecordEditor.Datasource, Nothing) Then
            If CType(RecordEditor.Datasource.Session, NestedUnitOfWork).GetObjectsToSave.Count > 0 Then
                If UIHelper.ShowSaveChangesMessage() = Windows.Forms.DialogResult.Yes Then
                    If Not Equals(RecordEditor.Datasource, Nothing) Then
                        With CType(RecordEditor.Datasource, XPCustomObject)
                            With CType(.Session, NestedUnitOfWork)
                                ' Ending the current edit pushes values still held by bound
                                ' controls into the object, so they are counted and committed.
                                RecordEditor.BindingContext(RecordEditor.Datasource).EndCurrentEdit()
                                If .GetObjectsToSave.Count > 0 Then
                                    .CommitChanges()
                                End If
                            End With
                        End With
                    End If
                Else
                    ' On any answer but Yes nothing is committed; the editor's Clean(False) runs,
                    ' then the base hiding logic.
                    RecordEditor.Clean(False)
                    MyBase.OnHiding(e)
                End If
            End If
        End If
    End Sub
    Private Sub oFlyoutEdit_Hidden(sender As Object, e As FlyoutPanelEventArgs) Handles Me.Hidden
    End Sub
    Private Sub WindowsUIView_ContentContainerActivated(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.ContentContainerEventArgs) Handles WindowsUIView.ContentContainerActivated

    End Sub

    Private Sub WindowsUIView_ContentContainerDeactivated(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.ContentContainerEventArgs) Handles WindowsUIView.ContentContainerDeactivated

    End Sub

    Private Sub WindowsUIView_DocumentActivated(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.DocumentEventArgs) Handles WindowsUIView.DocumentActivated

    End Sub

    Private Sub WindowsUIView_ControlShown(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.DeferredControlLoadEventArgs) Handles WindowsUIView.ControlShown

    End Sub

    Private Sub WindowsUIView_ControlLoaded(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.DeferredControlLoadEventArgs) Handles WindowsUIView.ControlLoaded
        ' Runs after the deferred editor is created and binds the stored row, which is Nothing if
        ' AssignData has not been called yet.
        CType(e.Control, oRecordEditor).AssignDataSource(Datasource, Nothing)

    End Sub

    Sub EditorPage_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles EditorPage.ButtonClick
        ' Buttons are told apart by their Tag text. Only "Save" is handled, and it commits the
        ' same way the hiding prompt does, skipping the commit when nothing is left to save.
        Select Case CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag.ToString
            Case "Save"
                If Not Equals(RecordEditor.Datasource, Nothing) Then
                    With CType(RecordEditor.Datasource, XPCustomObject)
                        With CType(.Session, NestedUnitOfWork)
                            RecordEditor.BindingContext(RecordEditor.Datasource).EndCurrentEdit()
                            If .GetObjectsToSave.Count > 0 Then
                                .CommitChanges()
                            End If
                        End With
                    End With
                End If
        End Select


    End Sub

End Class
