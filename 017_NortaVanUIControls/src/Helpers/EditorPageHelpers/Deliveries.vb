' Adds delivery-specific buttons and actions to a record editor page and recalculates prices when
' the user picks a price list. The constructor puts the print, preview, attachment, My Data and
' next-row buttons on the page and registers the page's actions. Reading ChangePrices rebuilds the
' price-list submenu from the database each time. Choosing an entry calls ChangePriceList, which
' reprices the grid's selected rows and then recomputes the delivery's header totals from all its
' outgoings. Everything reads the current delivery through Editor.Datasource and the grid through
' the editor helper's BandedView.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Namespace Helpers.EditorPageHelpers

    <oHelperInfos(GetType(Model.Delivery))>
    Partial Public Class Deliveries : Inherits EditorPageHelper

        ''' <summary>
        ''' Backing fields for the lazily built page actions. Friend WithEvents lets Handles clauses
        ''' attach to the transfer-document action.
        ''' </summary>
        Private _ChangePricesAction As DelegatePopupMenuAction
        Private _ChangeServicesAction As DelegatePopupMenuAction
        Private _RecalculateAction As DelegateAction
        Protected _DeleteRowAction As DelegateAction
        Friend WithEvents _TransDocumentAction As DelegatePopupMenuAction
        Private Btns() As Buttons = {Buttons.Print, Buttons.Preview, Buttons.PrintDocument}
        Private _MatchButton As WindowsUIButton
        Private MyDataMsgTitle As String = "Εκτύπωση συνοδευτικής κατάστασης"
        Private AttachmentMsgTitle As String = "Εκτύπωση συνοδευτικής κατάστασης"
        Private LabelsMsgTitle = "Εκτύπωση ετικετών παραστατικού"
        Private PrintDocumentMsgTitle = "Εκτύπωση παραστατικού"
        Private SendDocumentMsgTitle = "Ψηφιακή υπογραφή παραστατικού"
        Private NullFile As String = ""
        Private _Steps As DevExpress.Utils.FlyoutPanel

        ''' <summary>
        ''' Each button is inserted at index 0, so the last one inserted comes first. The final
        ''' order is Preview, Print, Attachment, My Data, Next, then the page's existing buttons,
        ''' with MatchButton appended after them.
        ''' </summary>
        Public Sub New(ByVal Page As EditorPage)
            MyBase.New(Page)

            Dim NextButton As New WindowsUIButton
            With NextButton
                .Caption = "Επόμενο"
                ' The icon is looked up by the enum member's name, so the resource key must match
                ' the Buttons member exactly.
                .Image = ButtonImages.ResourceManager.GetObject(Buttons.NextRow.ToString)
                .Tag = Buttons.NextRow
                .ImageLocation = ImageLocation.BeforeText
            End With
            AddHandler NextButton.Click, AddressOf NextRowButton_Click
            Page.Buttons.Insert(0, NextButton)

            Dim MyDataButton As New WindowsUIButton
            With MyDataButton
                .Caption = "My Data"
                .Image = ButtonImages.ResourceManager.GetObject(Buttons.MyData.ToString)
                .Tag = Buttons.MyData
                .ImageLocation = ImageLocation.BeforeText
            End With
            ' The My Data button is wired to SendButton_Click rather than a handler named after
            ' it.
            AddHandler MyDataButton.Click, AddressOf SendButton_Click
            Page.Buttons.Insert(0, MyDataButton)

            Dim AttachmentButton As New WindowsUIButton
            With AttachmentButton
                .Caption = Captions.Buttons.ResourceManager.GetString(Buttons.PrintAttachment.ToString)
                .Image = ButtonImages.ResourceManager.GetObject(Buttons.PrintAttachment.ToString)
                .Tag = Buttons.PrintAttachment
                .ImageLocation = ImageLocation.BeforeText
            End With
            AddHandler AttachmentButton.Click, AddressOf PrintAttachmentButton_Click
            Page.Buttons.Insert(0, AttachmentButton)

            Dim PrintBtn As Buttons = Buttons.Print
            Dim PrintButton As New WindowsUIButton
            With PrintButton
                .Caption = Captions.Buttons.ResourceManager.GetString(PrintBtn.ToString)
                .Image = ButtonImages.ResourceManager.GetObject(PrintBtn.ToString)
                .Tag = Buttons.Print
                .ImageLocation = ImageLocation.BeforeText
            End With
            AddHandler PrintButton.Click, AddressOf PrintButton_Click
            Page.Buttons.Insert(0, PrintButton)

            Dim PreviewBtn As Buttons = Buttons.Preview
            Dim PreviewButton As New WindowsUIButton
            With PreviewButton
                .Caption = Captions.Buttons.ResourceManager.GetString(PreviewBtn.ToString)
                .Image = ButtonImages.ResourceManager.GetObject(PreviewBtn.ToString)
                .Tag = Buttons.Preview
                .ImageLocation = ImageLocation.BeforeText
            End With
            AddHandler PreviewButton.Click, AddressOf PreviewButton_Click
            Page.Buttons.Insert(0, PreviewButton)

            ' These are property reads, so each action is built or refreshed at this point.
            Me.Page.Buttons.Add(MatchButton)

            With Me.Page.Actions
                .Add(TransDocumentAction)
                .Add(ChangePrices)
                .Add(ChangeServices)
                .Add(RecalculateAction)
                .Add(DeleteRowAction)
            End With


        End Sub

#Region "Properties"

        Private ReadOnly Property Editor As BaseObjects.oRecordEditor
            Get
                Return Page.EditorControl
            End Get
        End Property

        Private ReadOnly Property View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
            Get
                ' Throws InvalidCastException if the editor helper is not a
                ' RecordEditors.Delivery. It also fails if Editor is Nothing.
                Return CType(Editor.EditorHelper, RecordEditors.Delivery).BandedView
            End Get
        End Property
#End Region

        ''' <summary>
        ''' The action object is created once and reused. Later reads clear its child actions and
        ''' rebuild them, so the menu reflects the current database and delivery each time the
        ''' property is read.
        ''' </summary>
        Private ReadOnly Property ChangePrices As DelegatePopupMenuAction
            Get
                Dim useActionGroupObjects As Boolean = True

                If Object.Equals(_ChangePricesAction, Nothing) Then
                    _ChangePricesAction = New DelegatePopupMenuAction(AddressOf CanShowChangePrices)
                    With _ChangePricesAction
                        .Caption = "Τιμές"
                        .Orientation = Orientation.Vertical
                        .Type = ActionType.Navigation
                        .Edge = ActionEdge.Right
                        .Behavior = ActionBehavior.HideBarOnClick
                    End With
                Else
                    _ChangePricesAction.Actions.Clear()
                End If

                Dim Lists As New List(Of Model.Pricelist)

                ' When an editor is present, the query returns shared lists (collaborator OID
                ' Guid.Empty) plus the lists of the delivery's accepter collaborator. Without an
                ' editor, only shared lists are returned.
                Dim EditorIsNull As Boolean = Object.Equals(Editor, Nothing)
                If Not EditorIsNull Then
                    ' Datasource is cast to Model.Delivery and ACCEPTER.Collaborator is
                    ' dereferenced inside the query, so both must be non-null here.
                    Lists = New XPQuery(Of Model.Pricelist)(Data.Controler.dbHelper.NewUnitOfWork).Where(Function(pp) pp.Collaborator.OID = Guid.Empty OrElse pp.Collaborator.OID = CType(Editor.Datasource, Model.Delivery).ACCEPTER.Collaborator.OID).ToList

                Else
                    If EditorIsNull = useActionGroupObjects Then
                        Lists = New XPQuery(Of Model.Pricelist)(Data.Controler.dbHelper.NewUnitOfWork).Where(Function(pp) pp.Collaborator.OID = Guid.Empty).ToList

                    End If
                End If

                ' Disabled price lists are skipped, so an empty or fully disabled result leaves
                ' the submenu with no entries.
                For Each List As Model.Pricelist In Lists
                    If List.ENABLED Then
                        ' Padding before Substring guarantees a 20-character caption: "Retail"
                        ' becomes "Retail" plus 14 spaces, and a 30-character description is cut
                        ' to its first 20. Without padding, Substring would throw on shorter text.
                        ' Each For Each iteration has its own List variable, so each lambda
                        ' applies its own price list.
                        Dim ChangeAction As IUIAction(Of IContentContainer) = New DelegateAction(Function() True, Sub() ChangePriceList(List)) With {.Caption = List.DESCRIPTION.PadRight(20, " "c).Substring(0, 20), .Image = List.ICON}
                        _ChangePricesAction.Actions.Add(ChangeAction)
                    End If
                Next

                Return _ChangePricesAction
            End Get
        End Property

        ''' <summary>
        ''' Enables the price menu only while the current delivery has not been printed. With no
        ''' datasource it is disabled.
        ''' </summary>
        Private Function CanShowChangePrices(ByVal container As IContentContainer) As Boolean
            If Not Object.Equals(Editor.Datasource, Nothing) Then
                Dim Delivery As Model.Delivery = CType(Editor.Datasource, Model.Delivery)
                Return Not Delivery.PRINTED
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' True only when the delivery's accepter has the empty collaborator OID.
        ''' </summary>
        Private Function CanShowPriceList() As Boolean
            If Not Object.Equals(Editor.Datasource, Nothing) Then

                Dim CurrentCollaborator As Model.Collaborator = CType(Editor.Datasource, Model.Delivery).ACCEPTER.Collaborator

                Return CurrentCollaborator.OID = Guid.Empty
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Works in two stages. First it reprices each selected grid row. Then it recomputes the
        ''' delivery totals from all outgoings, including rows that were not selected.
        ''' </summary>
        Private Sub ChangePriceList(ByVal List As Model.Pricelist)

            Try
                UiHelper.Manager.ContainerControl.Cursor = Cursors.WaitCursor
                Dim grid = CType(Editor.EditorHelper, RecordEditors.Delivery).BandedView
                Dim rows As Integer() = grid.GetSelectedRows()

                ' If processing a row throws, that row is left as it was and the loop moves on to
                ' the next selected row.
                For i As Integer = 0 To rows.Length - 1
                    Dim rowHandle As Integer = rows(i)
                    Try

                        Dim Detail As Model.Outgoing = CType(grid.GetRow(rowHandle), Model.Outgoing)

                        For Each Task As Model.Task In Detail.Carpet.CarpetDetails

                            ' A calculator is built per task against the row's carpet and the
                            ' chosen list, and CalculateTask updates the task's Value.
                            Dim Calculator As New CarpetInfos(Detail.Carpet, List)
                            Calculator.CalculateTask(Task, False, List, False)

                        Next
                        With Detail
                            ' The row discount multiplies by DiscountRate directly. For example,
                            ' gross 100 with rate 0.1 gives a discount of 10 and a net value of
                            ' 90.
                            .GrossValue = .Carpet.CarpetDetails.Sum(Function(o) o.Value)
                            .Discount = Math.Round((.GrossValue * .DiscountRate), 2)
                            .NetValue = Math.Round((.GrossValue - .Discount), 2)
                        End With

                        ' RefreshRow makes the grid show the new row values immediately.
                        grid.RefreshRow(rowHandle)
                    Catch ex As Exception
                    End Try

                Next


                With CType(Editor.Datasource, Model.Delivery)
                    .GrossAmount = .Outgoings.Sum(Function(o) o.NetValue)
                    ' Here DiscountRate is divided by 100. For example, a gross of 200 at rate 10
                    ' gives a discount of 20 and a net of 180.
                    .Discount = Math.Round((.GrossAmount * .DiscountRate) / 100, 2)
                    .NetAmount = .GrossAmount - .Discount
                    .PreTaxAmount = .NetAmount + .OtherCharges
                    ' The VAT rate is chosen by company country, accepter tax status and publish
                    ' date, then applied to the amount before tax and rounded to 2 decimals.
                    .Tax = Math.Round(.PreTaxAmount * Data.Controler.dbHelper.Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED), 2)
                    .PayableAmount = .PreTaxAmount + .Tax
                    ' Total is the payable amount minus any deposit already taken.
                    .Total = .PayableAmount - .Deposit
                End With


            Catch ex As Exception
                ' Errors outside the per-row loop, such as a failed cast or a failed total
                ' calculation, are shown in a message box. The header totals may be partly updated
                ' when this happens.
                UiHelper.ShowMessageBox("Επανυπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Runs even after an error, so the wait cursor is always restored.
                UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
            End Try

        End Sub

    End Class

End Namespace
