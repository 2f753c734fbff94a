' Applies bulk price operations to the carpets selected in a grid: rounding the selected total to
' a target amount by spreading a discount, clearing discounts, swapping task services for their
' related ones, and recalculating against another price list. Each operation reads the selected
' grid rows, reloads the matching Carpet objects by OID in a fresh unit of work, edits and commits
' them, then refreshes the grid. When a CallCenter is the active container, its contact details
' are refreshed too. Discount changes go through PriceRounding, which reloads the grid with the
' filter kept in LastFilter and calls ApplySelection. The recalculate action is built once and
' then cached.
#Region "Imports"

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.Xpo.DB
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports System.ComponentModel
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.UI.Controls.UiHelper
#End Region

Partial Public Class uc_CustomerAnalysis
    Inherits NortaVan.UI.BaseObjects.oFlyoutPanelControlBase

#Region "Fields"

    ''' <summary>
    ''' Grid whose main view is cast to GridView throughout; its selected rows are the input to
    ''' every operation here.
    ''' </summary>
    Protected WithEvents _idx_Carpets As DevExpress.XtraGrid.GridControl

#End Region

#Region "Methods"

    Private Sub FixPrices_ButtonClick(sender As Object, e As ButtonEventArgs)
        Dim view As GridView = idx_Carpets.MainView
        Dim selected As Integer() = CType(idx_Carpets.MainView, GridView).GetSelectedRows
        Dim rows As List(Of xtraInfo) = SelectedRows()
        Dim netTotal As Decimal = rows.Select(Function(r) r).Sum(Function(x) x.NetValue)
        Dim grossTotal As Decimal = rows.Select(Function(r) r).Sum(Function(x) Math.Round(x.NetValue + x.NetValue * x.TaxPercent / 100, 2))
        Dim vatTotal As Decimal = grossTotal - netTotal
        Dim discountTotal As Decimal = rows.Select(Function(r) r).Sum(Function(x) x.FinalDiscount)
        Dim finalTotal As Decimal = SelectedRows().Select(Function(r) r).Sum(Function(x) x.FinalNetValue + x.Vat)
        Dim advanceTotal As Decimal = SelectedRows().Select(Function(r) r).Sum(Function(x) x.Advance)
        Dim amount As Decimal

        ' The button's Tag picks the operation: -1 does nothing, -2 clears discounts, -3 and -4
        ' move the rounded total up or down by 5, and any other value is passed to PriceRounding
        ' as the gross amount to reach.
        Select Case CInt(CType(e.Button, WindowsUIButton).Tag)
            Case -1

            ' PriceRounding runs with amount still at its default of zero. Then every selected
            ' carpet's FinalDiscount is set to 0 and committed, so the rows end with no discount
            ' before the grid is reloaded with the last filter.
            Case -2
                PriceRounding(amount)
                Using uow = dbHelper.NewUnitOfWork
                    For Each rowHandle As Integer In view.GetSelectedRows
                        With CType(view.GetRow(rowHandle), xtraInfo)
                            Dim item As Carpet = uow.GetObjectByKey(GetType(Carpet), .OID)
                            item.FinalDiscount = 0
                        End With
                    Next
                    uow.CommitChanges()
                    CurrentView.GridControl.DataSource = FilterCarpets(CShort(LastFilter(0)), CType(LastFilter(1), CarpetStates), CType(LastFilter(2), CarpetStates))
                    ApplySelection(CurrentView.GridControl, uc_CustomerAnalysis.View.Carpets)
                End Using

            Case -3
                ' Rounds to whole units. For example, a final total of 123.40 becomes 123, giving
                ' a target of 128. The step runs only when the total is positive, a discount
                ' already exists, and the target is not below the advance paid.
                Dim roundedUp As Decimal = Math.Round(finalTotal, 0)
                If roundedUp > 0 AndAlso roundedUp - advanceTotal + 5 >= 0 AndAlso discountTotal > 0 Then
                    Dim targetUp As Double = 0
                    Select Case discountTotal
                        Case 0
                            Dim originalUp As Decimal = SelectedRows().Select(Function(r) r).Sum(Function(x) x.NetValue + x.Vat)
                            targetUp = CDbl(Math.Round(originalUp / 10, MidpointRounding.ToEven) * 10 + 5)
                        Case Else
                            targetUp = CDbl(roundedUp + 5)
                    End Select
                    PriceRounding(CDec(targetUp))
                End If

            Case -4
                Dim roundedDown As Decimal = Math.Round(finalTotal, 0)
                ' Rounding down is allowed only when the target stays at or above the advance. For
                ' example, with 123 and an advance of 120, 123 - 120 - 5 is negative, so nothing
                ' changes.
                If roundedDown > 0 AndAlso Not (roundedDown - advanceTotal - 5 < 0) Then
                    Dim targetDown As Double = 0
                    Select Case discountTotal
                        Case 0
                            Dim originalDown As Decimal = SelectedRows().Select(Function(r) r).Sum(Function(x) x.NetValue + x.Vat)
                            ' With no discount, the base is the undiscounted gross rounded to the
                            ' nearest ten (ties to even), minus 5. For example, 125 gives 12.5,
                            ' then 12, then 115.
                            targetDown = CDbl(Math.Round(originalDown / 10, MidpointRounding.ToEven) * 10 - 5)
                        Case Else
                            targetDown = CDbl(roundedDown - 5)
                    End Select
                    PriceRounding(CDec(targetDown))
                End If

            Case Else
                ' The tag value itself is the gross amount the selection should total.
                PriceRounding(CInt(CType(e.Button, WindowsUIButton).Tag))
        End Select
    End Sub

    ''' <summary>
    ''' Turns a gross target into a uniform discount rate over the selected rows. For example, with
    ''' a target of 124 and a VAT rate of 0.24, finalNet is 100.00. If the selected net is 120, the
    ''' rate is 1 - 0.8333 = 0.1667.
    ''' </summary>
    Private Sub PriceRounding(FinalAmount As Decimal)
        Dim view As GridView = idx_Carpets.MainView
        Dim vatFactor As Decimal = 1 + dbHelper.Vat(dbHelper.Defaults.CurrentBranch.Company.City.Country, Customer.TaxStatus, Date.Today)
        Dim netTotal As Decimal = SelectedRows().Select(Function(r) r).Sum(Function(x) x.NetValue)
        Dim finalNet As Decimal = Math.Round(FinalAmount / vatFactor, 2)
        Dim vatAmount As Decimal = FinalAmount - finalNet
        ' The rate is kept to four decimals, so the per-row discounts can differ by a few cents
        ' from the exact gap between net and target.
        Dim discountRate As Decimal = Math.Round(1 - finalNet / netTotal, 4)

        Using uow = dbHelper.NewUnitOfWork
            For Each rowHandle As Integer In view.GetSelectedRows
                With CType(view.GetRow(rowHandle), xtraInfo)
                    Dim item As Carpet = uow.GetObjectByKey(GetType(Carpet), .OID)
                    ' FinalDiscount is replaced, not added to. For example, a 60.00 row at rate
                    ' 0.1667 keeps 49.998, rounded to 50.00, so its discount is 10.00.
                    item.FinalDiscount = .NetValue - Math.Round(.NetValue * (1 - discountRate), 2)
                End With
            Next
            uow.CommitChanges()
        End Using

        ' LastFilter holds the last filter arguments in order: a Short, then two CarpetStates.
        ' Reloading rebuilds the rows, so the selection is reapplied afterwards.
        CurrentView.GridControl.DataSource = FilterCarpets(CShort(LastFilter(0)), CType(LastFilter(1), CarpetStates), CType(LastFilter(2), CarpetStates))
        ApplySelection(CurrentView.GridControl, uc_CustomerAnalysis.View.Carpets)

        If TypeOf UiHelper.View.ActiveContentContainer Is CallCenter Then
            With CType(UiHelper.View.ActiveContentContainer, CallCenter).ContactDetails
                .ApplyCaptions()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Collects the row objects of the current selection, in the order GetSelectedRows returns
    ''' their handles.
    ''' </summary>
    Private Function SelectedRows() As List(Of xtraInfo)
        Dim result As New List(Of xtraInfo)
        Dim view As GridView = idx_Carpets.MainView
        For Each rowHandle As Integer In view.GetSelectedRows
            result.Add(view.GetRow(rowHandle))
        Next
        Return result
    End Function

    ''' <summary>
    ''' Available only when at least one row is selected and Ctrl is held down.
    ''' </summary>
    Public Function canExecuteFunction() As Boolean
        Return CType(_idx_Carpets.MainView, GridView).SelectedRowsCount > 0 AndAlso My.Computer.Keyboard.CtrlKeyDown
    End Function

    Public Sub ReplaceActionFunction()
        Using uow = dbHelper.NewUnitOfWork
            For Each rowHandle As Integer In CType(_idx_Carpets.MainView, GridView).GetSelectedRows
                Dim source As Carpet = CType(_idx_Carpets.MainView, GridView).GetRow(rowHandle).Carpet
                Dim item As Carpet = uow.GetObjectByKey(source.ClassInfo, source.OID)
                For Each detail As Task In item.CarpetDetails
                    ' A task is switched only when its service has a Relative that differs from
                    ' the service itself. The task is then priced again with the new service.
                    If Not Equals(detail.Service.Relative, Nothing) AndAlso Not Equals(detail.Service, detail.Service.Relative) Then
                        detail.Service = detail.Service.Relative
                        With New CarpetInfos(item)
                            .CalculateTask(detail, True, Nothing, False)
                        End With
                    End If
                Next
                ' Commits once per carpet inside the loop, so carpets handled before a failure
                ' stay saved.
                uow.CommitChanges()
            Next
        End Using

        If TypeOf UiHelper.View.ActiveContentContainer Is CallCenter Then
            With CType(UiHelper.View.ActiveContentContainer, CallCenter).ContactDetails
                .InitBottom()
                .ApplyCaptions()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen list in cpl and recalculates every task of each selected carpet with it.
    ''' Carpets whose State is 9 or higher are left untouched.
    ''' </summary>
    Private Sub ChangePriceList(List As Pricelist)
        Try
            UiHelper.Manager.ContainerControl.Cursor = Cursors.WaitCursor
            cpl = List
            Using uow = dbHelper.NewUnitOfWork
                Dim view As GridView = _idx_Carpets.MainView
                For Each rowHandle As Integer In view.GetSelectedRows
                    Dim info As xtraInfo = view.GetRow(rowHandle)
                    If info.State < 9 Then
                        Dim item As Carpet = uow.GetObjectByKey(GetType(Carpet), info.OID)
                        For Each detail As Task In item.CarpetDetails
                            With New CarpetInfos(item, cpl)
                                .CalculateTask(detail, True, cpl, False)
                            End With
                        Next
                        uow.CommitChanges()
                        ' The row object is refreshed and its grid row redrawn at once, so the new
                        ' values show without reloading the grid.
                        info.Refresh()
                        view.RefreshRow(rowHandle)
                    End If
                Next
            End Using

            If TypeOf UiHelper.View.ActiveContentContainer Is CallCenter Then
                With CType(UiHelper.View.ActiveContentContainer, CallCenter).ContactDetails
                    .InitBottom()
                    .ApplyCaptions()
                End With
            End If
        Catch ex As Exception
            ' Any error stops the loop. Carpets already committed keep their new prices, and the
            ' message shows the exception text.
            UiHelper.ShowMessageBox("Επανυπολογισμός αξίας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Finally
            ' Runs on success and failure alike, so the grid is refreshed and the wait cursor
            ' cleared either way.
            CType(_idx_Carpets.MainView, GridView).RefreshData()
            UiHelper.Manager.ContainerControl.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Properties"


    Private ReadOnly Property RecalcAction As DelegateAction
        Get
            ' Created on first access and reused afterwards. canBulkChanges decides whether the
            ' action is offered, and RecalcActionFunction runs when it is clicked.
            If _RecalcAction Is Nothing Then
                _RecalcAction = New DelegateAction(AddressOf canBulkChanges, AddressOf RecalcActionFunction) With {
                    .Caption = "Υπολογισμός",
                    .Type = ActionType.Context,
                    .Edge = ActionEdge.Left,
                    .Behavior = ActionBehavior.HideBarOnClick,
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Calculate
                }
            End If
            Return _RecalcAction
        End Get
    End Property

#End Region

End Class
