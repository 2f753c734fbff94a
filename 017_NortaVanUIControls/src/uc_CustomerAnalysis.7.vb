' Builds the left-edge actions of the Carpets document and decides when a focused document can be
' copied into a new sale. InitCarpetsActions reads enabled pricelists and carpet services from
' fresh units of work. It wraps each one in a DelegateAction that calls a change method with that
' record. It then attaches these menus, with the class's other action fields, to the document
' tagged View.Carpets. canExecuteCopyDocFunction gates CopyDocActionFunction, which clones the
' focused sale into a new unit of work and opens it in the editor.
#Region " Imports "

Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.PersistentObjects.Model
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports System.Linq
Imports DevExpress.XtraGrid

Imports NortaVan.Data.Orbit
Imports NortaVan.Data.Controler
Imports NortaVan.Core
Imports NortaVan.Core.General
Imports NortaVan.UI.BaseObjects
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010

#End Region

Partial Public Class uc_CustomerAnalysis
    Inherits oFlyoutPanelControlBase

    ''' <summary>
    ''' Must run after dx_pg_Main holds a document tagged View.Carpets and after RecalcAction,
    ''' Actions_Workspace, Actions_ItemsFromFile, UnlockItemsAction and LockItemsAction are set.
    ''' Each lookup below calls DocumentContainerActions on the FirstOrDefault result and adds those
    ''' fields as they are.
    ''' </summary>
    Private Sub InitCarpetsActions()

        Dim act_Replace As New DelegateAction(AddressOf canExecuteFunction, AddressOf ReplaceActionFunction)
        With act_Replace
            .Caption = "Αντικατάσταση"
            .Type = ActionType.ImageOnly
            .Edge = ActionEdge.Left
            .Behavior = ActionBehavior.NoWait
            .Image = Resources.Images.ButtonImages.Refresh
        End With

        ' Enabled pricelists become vertical entries of this popup menu; a pricelist with ENABLED
        ' false gets no entry.
        Dim ItemListContextMenu As DelegatePopupMenuAction = New DelegatePopupMenuAction(New Predicate(Of IContentContainer)(AddressOf canEx))
        With ItemListContextMenu
            .Caption = "Τιμοκατάλογος"
            .Orientation = System.Windows.Forms.Orientation.Vertical
            .Type = ActionType.ImageOnly
            .Edge = ActionEdge.Left
            .Behavior = ActionBehavior.NoWait
        End With

        For Each Pricelist As Pricelist In (New XPQuery(Of Pricelist)(dbHelper.NewUnitOfWork))
            If Pricelist.ENABLED Then
                ' The lambda captures this local, so each entry passes its own pricelist to
                ' ChangePriceList when clicked.
                Dim currentPricelist As Pricelist = Pricelist
                Dim act As New DelegateAction(Function() canBulkChanges(), Sub() ChangePriceList(currentPricelist))
                act.Caption = Pricelist.DESCRIPTION
                act.Image = Pricelist.ICON
                ItemListContextMenu.Actions.Add(act)
            End If
        Next

        Dim Actions_Document As DelegatePopupMenuAction = New DelegatePopupMenuAction(New Predicate(Of IContentContainer)(AddressOf canEx))
        With Actions_Document
            .Caption = "Εργασίες"
            .Orientation = System.Windows.Forms.Orientation.Vertical
            .Type = ActionType.ImageOnly
            .Edge = ActionEdge.Left
            .Behavior = ActionBehavior.NoWait
        End With

        ' The query keeps enabled carpet services and drops the record with the fixed OID shown.
        ' The If below repeats the type check and also skips an empty Guid.
        For Each service In (From o In New XPQuery(Of Service)(dbHelper.NewUnitOfWork) Where o.OID.ToString <> "99999999-9999-9999-9999-999999999999" AndAlso o.ServiceType = ServiceTypes.Carpets AndAlso o.ENABLED = True Select o)

            If service.OID <> Guid.Empty AndAlso service.ServiceType = ServiceTypes.Carpets Then
                ' Captured per iteration so each entry calls ChangeBasic with its own service.
                Dim Id As Service = service
                Dim act As New DelegateAction(AddressOf canBulkChanges, Sub() ChangeBasic(Id))
                act.Caption = service.DESCRIPTION
                act.Image = service.ICON
                Actions_Document.Actions.Add(act)
            End If
        Next

        ' Stored in a field, unlike the menus. Its popup hosts a button panel whose clicks go to
        ' FixPrices_ButtonClick, and canExFixPrices decides when it is available.
        fpr = New DelegatePopupControlAction(New Predicate(Of IContentContainer)(AddressOf canExFixPrices))
        Dim fx As New WindowsUIButtonPanel
        AddHandler fx.ButtonClick, AddressOf FixPrices_ButtonClick
        With fpr
            .Caption = "Τελική τιμή"
            .Type = ActionType.ImageOnly
            .Edge = ActionEdge.Left
            .Behavior = ActionBehavior.NoWait
            .Control = fx
        End With
        ' Each line repeats the lookup of the Carpets document, and the actions are added to its
        ' container in this order.
        CType(dx_pg_Main.Items.Where(Function(d As Document) d.Tag = View.Carpets).Select(Function(d As Document) d).FirstOrDefault, Document).DocumentContainerActions.Add(fpr)

        CType(dx_pg_Main.Items.Where(Function(d As Document) d.Tag = View.Carpets).Select(Function(d As Document) d).FirstOrDefault, Document).DocumentContainerActions.Add(ItemListContextMenu)
        CType(dx_pg_Main.Items.Where(Function(d As Document) d.Tag = View.Carpets).Select(Function(d As Document) d).FirstOrDefault, Document).DocumentContainerActions.Add(Actions_Document)
        CType(dx_pg_Main.Items.Where(Function(d As Document) d.Tag = View.Carpets).Select(Function(d As Document) d).FirstOrDefault, Document).DocumentContainerActions.Add(RecalcAction)
        CType(dx_pg_Main.Items.Where(Function(d As Document) d.Tag = View.Carpets).Select(Function(d As Document) d).FirstOrDefault, Document).DocumentContainerActions.Add(Actions_Workspace)
        CType(dx_pg_Main.Items.Where(Function(d As Document) d.Tag = View.Carpets).Select(Function(d As Document) d).FirstOrDefault, Document).DocumentContainerActions.Add(Actions_ItemsFromFile)

        CType(dx_pg_Main.Items.Where(Function(d As Document) d.Tag = View.Carpets).Select(Function(d As Document) d).FirstOrDefault, Document).DocumentContainerActions.Add(UnlockItemsAction)
        CType(dx_pg_Main.Items.Where(Function(d As Document) d.Tag = View.Carpets).Select(Function(d As Document) d).FirstOrDefault, Document).DocumentContainerActions.Add(LockItemsAction)
    End Sub

    Private Sub InitDocumentActions()

    End Sub

#Region " Copy document "
    ''' <summary>
    ''' True only when a row is focused and its Table is "Sales"; a missing row or any other table
    ''' gives False.
    ''' </summary>
    Function canExecuteCopyDocFunction() As Boolean

        Dim sRow = CurrentView.GetFocusedRow

        If Not sRow Is Nothing Then
            If sRow.Table = "Sales" Then
                Return True
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' Only the Sales branch builds NewObj, so the editor opens for sales alone; Receipts and
    ''' Deliveries just load the source object.
    ''' </summary>
    Sub CopyDocActionFunction()

        Dim sRow = CurrentView.GetFocusedRow
        Dim CopyObj = Nothing
        Dim NewObj As Sale = Nothing

        Select Case sRow.Table
            Case "Receipts"
                CopyObj = dbHelper.NewUnitOfWork.GetObjectByKey(GetType(Receipt), sRow.OID)
            Case "Deliveries"
                CopyObj = dbHelper.NewUnitOfWork.GetObjectByKey(GetType(Delivery), sRow.OID)
            Case "Sales"
                CopyObj = dbHelper.NewUnitOfWork.GetObjectByKey(GetType(Sale), sRow.OID)

                ' The copy lives in its own unit of work, so ACCEPTER and each item's Item are
                ' fetched again in uow by class info and OID rather than taken from the source
                ' session.
                Dim uow As Data.BaseObjects.oUnitOfWork = dbHelper.NewUnitOfWork
                NewObj = New Sale(uow)
                With NewObj

                    .ACCEPTER = uow.GetObjectByKey(CopyObj.ACCEPTER.ClassInfo, CopyObj.ACCEPTER.OID)
                    ' The copy gets today's date; other header fields are not copied.
                    .PUBLISHED = Date.Today

                End With

                ' Each new line keeps only its Sale link and Item. A source with three items gives
                ' a copy with three lines pointing at those same items.
                For Each oldItem In CopyObj.SaleItems
                    Dim newItem As New SaleItem(uow)
                    With newItem
                        .Sale = NewObj
                        .Item = uow.GetObjectByKey(oldItem.Item.ClassInfo, oldItem.Item.OID)
                    End With
                    NewObj.SaleItems.Add(newItem)
                Next

            Case Else

        End Select

        ' Nothing is saved here; the editor receives the unsaved copy, with RefreshValue and
        ' CancelChanges as callbacks.
        If Not NewObj Is Nothing Then
            UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, NewObj, AddressOf RefreshValue, AddressOf CancelChanges, False, True, False, False)
        End If

    End Sub

#End Region

End Class
