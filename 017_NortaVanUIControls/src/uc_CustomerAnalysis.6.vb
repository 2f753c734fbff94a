' Computes per-document credit, debit and advance amounts for a customer's invoices, and adds Add
' and Delete actions to the hosting WindowsUI view. The three Calculate functions branch on the
' runtime type name of an Invoice row and on the balance column that InvoiceHelper.Matching
' reports for its class and TYPE. They scale amounts by the sign from ValueSign. The actions read
' the active document's Tag, stored as a short, to tell which View is showing. AddNewRecord builds
' a related object in a fresh unit of work and opens it in an editor with RefreshRelated as the
' callback that reloads the current grid.
Imports System.Text.Json
Imports DevExpress.Utils
Imports DevExpress.Utils.Behaviors
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.Helpers.ActionQueueHelper
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.BaseObjects.EditorPage
Imports NortaVan.Utils.Tracking

Partial Public Class uc_CustomerAnalysis
    Inherits oFlyoutPanelControlBase



    ''' <summary>
    ''' For a row on the credit column, the whole PayableAmount counts as credit, or Amount for a
    ''' Payment. For a row on the debit column, Delivery and Sale count only their payment lines
    ''' whose method is credit-side, while Payment and Purchase count their full amount. Example: a
    ''' Sale on the debit column with credit-method payments of 30 and 20 and a debit-method payment
    ''' of 50 returns 50 times the sign.
    ''' </summary>
    Private Function CalculateCredit(Row As Invoice) As Decimal

        CalculateCredit = 0D

        If InvoiceHelper.Matching.BalanceColumn(Row.ClassInfo.FullName, Row.TYPE) = BalanceColumn.Credit Then
            ' A Case with no statements, such as Receipt, does not fall through in Visual Basic,
            ' so the row keeps the default 0, as does any type not listed.
            Select Case Row.GetType.Name
                Case NameOf(Receipt)
                Case NameOf(Delivery)
                    With CType(Row, Delivery)
                        CalculateCredit = .PayableAmount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With
                Case NameOf(Sale)
                    With CType(Row, Sale)
                        CalculateCredit = .PayableAmount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With
                Case NameOf(Payment)
                    With CType(Row, Payment)
                        CalculateCredit = .Amount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With

                Case NameOf(Purchase)
                    With CType(Row, Purchase)
                        CalculateCredit = .PayableAmount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With

            End Select

        ElseIf InvoiceHelper.Matching.BalanceColumn(Row.ClassInfo.FullName, Row.TYPE) = BalanceColumn.Debit Then
            Select Case Row.GetType.Name
                Case NameOf(Receipt)
                Case NameOf(Delivery)
                    With CType(Row, Delivery)
                        ' Only payment lines whose method sits on the credit side are summed. An
                        ' empty payment list sums to 0.
                        CalculateCredit = (From x In .iPayments Where x.Method.BalanceColumn = BalanceColumn.Credit).Sum(Function(y) y.Value) * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With
                Case NameOf(Sale)
                    With CType(Row, Sale)
                        CalculateCredit = (From x In .iPayments Where x.Method.BalanceColumn = BalanceColumn.Credit).Sum(Function(y) y.Value) * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With
                Case NameOf(Payment)
                    With CType(Row, Payment)
                        CalculateCredit = .Amount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With
                Case NameOf(Purchase)
                    With CType(Row, Purchase)
                        CalculateCredit = .PayableAmount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With

            End Select
        End If

    End Function


    ''' <summary>
    ''' For a row on the debit column, the full PayableAmount counts as debit, or Amount for a
    ''' Payment. For a row on the credit column, Delivery, Sale and Purchase still report their
    ''' PayableAmount. Example: a Purchase with PayableAmount 200 and sign 1 yields 200 for either
    ''' column.
    ''' </summary>
    Private Function CalculateDebit(Row As Invoice) As Decimal

        CalculateDebit = 0D


        If InvoiceHelper.Matching.BalanceColumn(Row.ClassInfo.FullName, Row.TYPE) = BalanceColumn.Debit Then
            Select Case Row.GetType.Name
                Case NameOf(Receipt)

                Case NameOf(Delivery)
                    With CType(Row, Delivery)
                        CalculateDebit = .PayableAmount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With

                Case NameOf(Sale)
                    With CType(Row, Sale)
                        CalculateDebit = .PayableAmount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With

                Case NameOf(Payment)
                    With CType(Row, Payment)
                        CalculateDebit = .Amount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With

                Case NameOf(Purchase)
                    With CType(Row, Purchase)
                        CalculateDebit = .PayableAmount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With

            End Select

        ElseIf InvoiceHelper.Matching.BalanceColumn(Row.ClassInfo.FullName, Row.TYPE) = BalanceColumn.Credit Then

            Select Case Row.GetType.Name
                Case NameOf(Receipt)

                Case NameOf(Delivery)
                    With CType(Row, Delivery)
                        CalculateDebit = .PayableAmount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With

                Case NameOf(Sale)
                    With CType(Row, Sale)
                        CalculateDebit = .PayableAmount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With

                Case NameOf(Payment)
                    With CType(Row, Payment)
                        ' A Payment on the credit column contributes nothing to the debit side.
                        CalculateDebit = 0
                    End With

                Case NameOf(Purchase)
                    With CType(Row, Purchase)
                        CalculateDebit = .PayableAmount * InvoiceHelper.Matching.ValueSign(Row.ClassInfo.FullName, Row.TYPE)
                    End With


            End Select

        End If

    End Function


    ''' <summary>
    ''' No balance column or sign lookup is used here. A Receipt reports its ADVANCE unchanged,
    ''' while Delivery and Sale report their Deposit negated, so a Deposit of 40 gives -40. Payment,
    ''' Purchase and other types give 0.
    ''' </summary>
    Private Function CalculateAdvance(Row As Invoice) As Decimal

        CalculateAdvance = 0D
        Select Case Row.GetType.Name
            Case NameOf(Receipt)
                With CType(Row, Receipt)
                    CalculateAdvance = .ADVANCE
                End With
            Case NameOf(Delivery)
                With CType(Row, Delivery)
                    CalculateAdvance = .Deposit * -1
                End With
            Case NameOf(Sale)
                With CType(Row, Sale)
                    CalculateAdvance = .Deposit * -1
                End With

        End Select

    End Function


    Private Sub InitActions()
        ' Delete goes in at index 1 and then insert at index 2, so both follow the first existing
        ' action, with delete ahead of insert.
        Me.WindowsUIView.ContentContainerActions.Insert(1, Me.DeleteAction)
        Me.WindowsUIView.ContentContainerActions.Insert(2, Me.InsertAction)
    End Sub



    Private ReadOnly Property InsertAction As DelegateAction
        Get
            ' The action is created on first access and cached in the backing field, so later
            ' reads return the same instance that InitActions inserted.
            If Object.Equals(Me._InsertAction, Nothing) Then
                Me._InsertAction = New DelegateAction(AddressOf canAddFunction, AddressOf AddActionFunction) With {.Caption = NortaVan.Core.Resources.Captions.Buttons.Add, .Type = ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick, .Image = Images.ButtonImages.Add}
            End If
            Return Me._InsertAction
        End Get
    End Property


    Public Function canAddFunction() As Boolean

        ' The active document's Tag holds the view as a short. It is converted back to View, and
        ' the Add button is enabled only when that view is in AllowAdd.
        Return AllowAdd.Contains(CType(CShort(DocumentManager.View.ActiveDocument.Tag), View))

    End Function


    Public Sub AddActionFunction()

        Dim v As View = CShort(DocumentManager.View.ActiveDocument.Tag)

        AddNewRecord(v)

    End Sub

    Private Sub AddNewRecord(v As View)


        ' Views outside AllowAdd do nothing.
        If AllowAdd.Contains(v) Then

            ' The customer is reloaded by class and key into the new unit of work, so the created
            ' object references an object from the same unit of work rather than Me.Customer
            ' itself.
            Dim uow As oUnitOfWork = dbHelper.NewUnitOfWork
            Dim row As DevExpress.Xpo.XPBaseObject = Nothing
            Dim c As Customer = uow.GetObjectByKey(Me.Customer.ClassInfo, Me.Customer.OID)

            ' The type to create is chosen from the active document's Tag.
            Select Case CShort(DocumentManager.View.ActiveDocument.Tag)

                Case View.Addresses
                    row = New NortaVan.Data.PersistentObjects.Model.Address(uow) With {.Customer = c}
                Case View.RelatedCustomers
                    row = New RelatedCustomer(uow) With {.Parent = c}
                Case View.Notes
                    row = New Note(uow) With {.Customer = c}
                Case View.Messages
                    Try
                        Dim SmsMessage = New SmsMessage(uow) With {.Customer = c, .Campain = uow.GetObjectByKey(Of Campain)(Guid.Empty)}
                        ' The first enabled SMS account is used. When none exists, Account is
                        ' Nothing and reading its Sender throws, so the catch shows the message
                        ' and returns without opening the editor.
                        SmsMessage.Account = (From a As SmsAccount In New DevExpress.Xpo.XPQuery(Of SmsAccount)(uow) Where a.Enabled = True).FirstOrDefault()
                        SmsMessage.Sender = SmsMessage.Account.Sender
                        row = SmsMessage
                    Catch ex As Exception
                        ShowMessageBox("Αποστολή μηνύματος", ex.Message)
                        Exit Sub
                    End Try
            End Select

            ' RefreshRelated and CancelChanges are handed to the editor as its callbacks, together
            ' with the new, unsaved row.
            UiHelper.Editors.ShowEditor(UiHelper.View.ActiveContentContainer, row, AddressOf RefreshRelated, AddressOf CancelChanges, False, False, True, False)

        End If

    End Sub

    Public Sub RefreshRelated(ByRef Row As Object)

        ' The container named CallCenter is activated again before the current grid's data is
        ' rebuilt from the active view through GetGridData.
        UiHelper.View.ActivateContainer(UiHelper.View.ContentContainers("CallCenter"))
        Dim v As View = CShort(DocumentManager.View.ActiveDocument.Tag)
        Me.CurrentView.GridControl.DataSource = GetGridData(v, 0, True, CarpetStates.None)

    End Sub

    Private ReadOnly Property DeleteAction As DelegateAction
        Get
            If Object.Equals(Me._DeleteAction, Nothing) Then
                Me._DeleteAction = New DelegateAction(AddressOf canDeleteFunction, AddressOf DeleteActionFunction) With {.Caption = NortaVan.Core.Resources.Captions.Buttons.Delete, .Type = ActionType.Navigation, .Edge = ActionEdge.Right, .Behavior = ActionBehavior.HideBarOnClick, .Image = Images.ButtonImages.Delete}
            End If
            Return Me._DeleteAction
        End Get
    End Property

    Public Function canDeleteFunction() As Boolean
        ' Delete is enabled only for views in AllowDelete and only while at least one grid row is
        ' selected.
        Return (AllowDelete.Contains(CType(CShort(DocumentManager.View.ActiveDocument.Tag), View)) AndAlso Me.CurrentView.SelectedRowsCount > 0)
    End Function

    Public Sub DeleteActionFunction()

    End Sub


End Class
