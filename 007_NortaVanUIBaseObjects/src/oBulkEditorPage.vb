' Hosts a bulk editor for one entity type as a WindowsUI page. The constructor wraps a new
' oBulkEditor in a document on the shared view, registers the page as a content container and adds
' a right-edge action. That action opens the layout customization form of the bulk editor's record
' editor. A search popup for the same entity is built on first use.
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraBars.Docking2010.Views.BaseRegistrator
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraVerticalGrid
Imports NortaVan.Utils
Imports NortaVan.Data.BaseObjects


Public Class oBulkEditorPage : Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    ''' <summary>
    ''' Kept so SearchPanel can build its FlySearch for the same entity later.
    ''' </summary>
    Protected Friend infos As ReflectionClassInfo
    Dim _SearchPanel As FlySearch

    Public Sub New()

    End Sub

    Public ReadOnly Property BulkEditor As oBulkEditor
        Get
            ' Depends on Document having been assigned by the constructor that takes Infos; the
            ' empty constructor leaves it unassigned.
            Return CType(Document.Control, oBulkEditor)
        End Get
    End Property

    Public ReadOnly Property Editor As oRecordEditor
        Get
            Return BulkEditor.Editor
        End Get
    End Property

    ''' <param name="Infos"> Το Entity Στο οποίο αναφέρεται..</param>
    Public Sub New(Infos As ReflectionClassInfo)
        MyBase.New(UIHelper.Manager.Container)
        Me.infos = Infos

        Me.Document = UIHelper.View.AddDocument(New oBulkEditor(Infos), Nothing)
        ' Named after the entity, so an entity with FullName "A.B" gives the page name "bulk_A.B".
        Name = $"bulk_{Infos.FullName}"

        UIHelper.View.ContentContainers.Add(Me)

        Dim _ActionsSelectFilter As DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateAction(New Func(Of Boolean)(AddressOf Me.canShowDocLayoutFunction), New Action(AddressOf Me.ShowDocLayoutFunction)) With
            {
            .Caption = "Σχεδιασμός",
            .Type = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Navigation,
            .Edge = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionEdge.Right,
            .Behavior = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionBehavior.HideBarOnClick
            }
        ' The action is always enabled, because canShowDocLayoutFunction returns True.
        Actions.Add(_ActionsSelectFilter)
    End Sub

    Function canShowDocLayoutFunction() As Boolean
        Return True
    End Function
    Sub ShowDocLayoutFunction()
        ' Errors from opening the customization form are shown in a message box instead of being
        ' passed to the caller.
        Try
            Me.BulkEditor.Editor.LayoutControl.ShowCustomizationForm()
        Catch e As Exception
            XtraMessageBox.Show(e.Message)
        End Try
    End Sub
    Public ReadOnly Property SearchPanel As FlySearch
        Get
            ' Created once on first access, then the same instance is reused.
            If Object.Equals(_SearchPanel, Nothing) Then
                _SearchPanel = New FlySearch(Me.infos)
                With _SearchPanel
                    ' Requires at least one open form; the first one becomes the popup's owner.
                    .OwnerControl = Application.OpenForms(0)
                    .Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Manual
                    .Options.CloseOnHidingOwner = True
                    .Options.CloseOnOuterClick = True
                End With
            End If
            Return _SearchPanel
        End Get
    End Property

End Class
