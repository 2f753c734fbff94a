' Extends the delivery record editor with three tasks: choosing carpets in a flyout grid, adding
' the chosen carpets as outgoing lines, and switching safe-keeping for every line from the banded
' grid. It also keeps the invoice payment in line with the document total. Each change to lines
' goes through the same steps: CalculateRowSums for each affected Outgoing, then one CalculateSums
' for the document. The grid and the import share state through Editor.CurrentRow.Session,
' Datasource and BandedView, so new lines and payments are created in the session that owns the
' edited document.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Tables
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Helpers.Accessors
Imports NortaVan.UI.Controls.Helpers

Namespace Helpers.RecordEditors
Partial Public Class Delivery
    Inherits RecordEditorHelper

    ''' <summary>
    ''' Builds the dialog on the first read and caches it in _MatchCarpets, so later reads return
    ''' the same dialog with the same grid, view and columns. It has OK and Cancel commands. Its
    ''' parent is the first form in Application.OpenForms.
    ''' </summary>
    Protected Friend ReadOnly Property MatchCarpets As FlyoutDialog
        Get
            If Equals(_MatchCarpets, Nothing) Then
                Dim iAction As New FlyoutAction With {.Caption = "Αντιστοίχιση ειδών"}
                iAction.Commands.Add(FlyoutCommand.OK)
                iAction.Commands.Add(FlyoutCommand.Cancel)

                Dim iGrid As New GridControl With {.Margin = New Padding(20, 40, 20, 40), .Width = 700, .Height = 600}
                Dim iView As New GridView
                iGrid.MainView = iView

                ' The hidden OID column keeps each carpet's key in the row data even though the
                ' user never sees it.
                Dim colOID As New GridColumn With {.FieldName = "OID", .Visible = False, .Caption = "Κωδικός", .VisibleIndex = -1, .Width = 100}
                Dim colCode As New GridColumn With {.FieldName = "Code", .Visible = True, .Caption = "Κωδικός", .VisibleIndex = 0, .Width = 60}
                ' CheckOut is shown with date and seconds, and its filter popup is a checked list
                ' of distinct values.
                Dim colCheckOut As New GridColumn With {.FieldName = "CheckOut", .Caption = "Εξαγωγή", .Visible = True, .VisibleIndex = 1}
                Dim colDocuOut As New GridColumn With {.FieldName = "DocuOut", .Caption = "Δελτίο", .Visible = True, .VisibleIndex = 2}
                Dim colDummy As New GridColumn With {.FieldName = "Dummy", .Caption = " ", .Visible = True, .VisibleIndex = 3, .UnboundType = DevExpress.Data.UnboundColumnType.String}

                With colCheckOut
                    With .OptionsFilter
                        .FilterPopupMode = FilterPopupMode.CheckedList
                    End With
                    With .DisplayFormat
                        .FormatType = DevExpress.Utils.FormatType.DateTime
                        .FormatString = "dd/MM/yyyy HH:mm:ss"
                    End With
                End With

                With colDocuOut
                    With .OptionsFilter
                        .FilterPopupMode = FilterPopupMode.CheckedList
                    End With
                End With

                With iView
                    .FocusRectStyle = DrawFocusRectStyle.RowFullFocus
                    .Columns.Add(colOID)
                    .Columns.Add(colCode)
                    .Columns.Add(colCheckOut)
                    .Columns.Add(colDocuOut)
                    .Columns.Add(colDummy)
                    ' The view is read-only and has no detail views. Rows are chosen only through
                    ' the checkbox column, and several rows can be checked at once.
                    .OptionsDetail.EnableMasterViewMode = False
                    .OptionsBehavior.Editable = False
                    .OptionsSelection.MultiSelect = True
                    .OptionsSelection.EnableAppearanceFocusedCell = False
                    .OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
                End With

                _MatchCarpets = New FlyoutDialog(Application.OpenForms(0), iAction, iGrid)
            End If
            Return _MatchCarpets
        End Get
    End Property

    Protected Friend Sub ImportChecked(ByVal Rows As List(Of Long))
        Dim Failed As String = ""
        Dim iCarpets = New List(Of Data.PersistentObjects.Model.Carpet)
        ' Loads only the carpets whose OID appears in Rows, from the session of the edited record.
        iCarpets = (From c As Data.PersistentObjects.Model.Carpet In Editor.CurrentRow.Session.Query(Of Data.PersistentObjects.Model.Carpet)() Where Rows.Contains(c.OID) Select c).ToList

        ' The import is all-or-nothing. If Rows holds 5 IDs and only 4 carpets are found, the
        ' message reports 1 missing and no line is added. Repeated IDs in Rows also cause a
        ' mismatch, because each carpet is returned once.
        If Not iCarpets.Count = Rows.Count Then
            Dim strMessage As String = String.Format("Δεν βρέθηκαν {0} είδη", Rows.Count - iCarpets.Count)
            UI.Controls.UiHelper.ShowMessageBox("Εισαγωγή ειδών", strMessage)
        Else
            For Each aCarpet In iCarpets
                ' Each carpet has its own Try, so an exception is shown and the loop moves on to
                ' the next carpet. The Finally block puts the cursor back after every item.
                Try
                    Editor.Cursor = Cursors.WaitCursor
                    If Not Equals(aCarpet, Nothing) Then
                        Dim aOutgoing = New Outgoing(Editor.CurrentRow.Session) With {.Carpet = aCarpet}

                        Dim carpetInfo As New CarpetInfos(aOutgoing.Carpet)
                        ' The row sums are calculated from the carpet's advance before the line
                        ' joins Datasource.Outgoings.
                        CalculateRowSums(aOutgoing, carpetInfo.Advance)
                        Datasource.Outgoings.Add(aOutgoing)
                    Else
                        Failed = String.Format("{0},{1}", Failed, aCarpet)
                    End If
                Catch ex As Exception
                    UI.Controls.UiHelper.ShowMessageBox("Εισαγωγή ειδών", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    Editor.Cursor = Cursors.Default
                End Try
            Next

            ' Document totals are recalculated once, after all lines have been added.
            CalculateSums()

            If Failed.Length > 0 Then UI.Controls.UiHelper.ShowMessageBox("Εισαγωγή ειδών", Failed)
        End If
    End Sub

    Private Sub BandedView_DoubleClick(sender As Object, e As EventArgs) Handles BandedView.DoubleClick
        Dim EArgs As DevExpress.Utils.DXMouseEventArgs = CType(e, DevExpress.Utils.DXMouseEventArgs)
        Dim HiTest As DevExpress.XtraGrid.Views.BandedGrid.ViewInfo.BandedGridHitInfo = BandedView.CalcHitInfo(EArgs.Location)
        Dim boolValue As Boolean

        ' Only hits on a column are handled. Of the bands, only the SafeKeeping column of the
        ' "Keeping" band does anything.
        If HiTest.InColumn Then
            Select Case HiTest.Column.OwnerBand.Name
                Case "Cleaning"

                Case "Keeping"
                    Select Case HiTest.Column.FieldName
                        Case "SafeKeeping"
                            Try
                                BandedView.GridControl.Cursor = Cursors.WaitCursor

                                ' The flag goes to the minority side. With 2 carpets kept and 3
                                ' not, 2 < 3 gives True, so all become kept. With 3 and 3, the
                                ' result is False, so all become not kept.
                                boolValue = (From i In DirectCast(BandedView.DataSource, XPCollection(Of Outgoing)) Select i Where i.Carpet.SafeKeeping).Count < (From i In DirectCast(BandedView.DataSource, XPCollection(Of Outgoing)) Select i Where Not (i.Carpet.SafeKeeping)).Count

                                For Each Outgoing As Outgoing In DirectCast(BandedView.DataSource, XPCollection(Of Outgoing))
                                    Dim carpetInfo As New CarpetInfos(Outgoing.Carpet)
                                    ' Only lines whose flag changes have their tasks and row sums
                                    ' recalculated. The others stay as they are.
                                    If Not Outgoing.Carpet.SafeKeeping = boolValue Then
                                        Outgoing.Carpet.SafeKeeping = boolValue
                                        With New CarpetInfos(Outgoing.Carpet)
                                            ' Recalculates the carpet's tasks with
                                            ' UpdateOption.All after the flag changes, through a
                                            ' new CarpetInfos built on the updated carpet.
                                            .CalculateTasks(False, ServiceInfos.UpdateOption.All)
                                        End With
                                        CalculateRowSums(Outgoing, carpetInfo.Advance)
                                    End If
                                Next

                                CalculateSums()

                            Catch ex As Exception
                                UI.Controls.UiHelper.ShowMessageBox("Τροποποίηση φύλαξης", ex)
                            Finally
                                ' Refreshes the grid and restores the cursor whether or not the
                                ' update failed part way.
                                BandedView.RefreshData()
                                BandedView.GridControl.Cursor = Cursors.Default
                            End Try
                    End Select
            End Select
        End If
    End Sub


#Region "Calculations"

    Private Sub CalculatePayments()
        ' With no outgoing lines, every payment is deleted and nothing else happens.
        Select Case Datasource.Outgoings.Count
            Case 0
                ' The loop runs from the last index down, so deleting an item does not move the
                ' indexes still to be visited.
                For iRow As Integer = Datasource.iPayments.Count - 1 To 0 Step -1
                    Datasource.iPayments(iRow).Delete()
                Next
                Editor.CurrencyManager.Refresh()
                Exit Sub
        End Select

        ' The default method is the one whose MyDataCode is paymentMethod_4. A DocuTypeMatch for
        ' this document type and owner class replaces it when it exists and has a non-empty OID.
        Dim iMethod = (From x As PaymentMethod In Datasource.Session.Query(Of PaymentMethod)()
                       Where x.MyDataCode = NortaVan.Core.General.MyData.paymentMethod.paymentMethod_4).FirstOrDefault

        Dim iMatch = (From x As DocuTypeMatch In New XPQuery(Of DocuTypeMatch)(Datasource.Session)
                      Where x.DocumentType.OID = Datasource.TYPE.OID AndAlso x.Owner = Datasource.ClassInfo.FullName).FirstOrDefault
        If Not Equals(iMatch, Nothing) AndAlso Not iMatch.OID = Guid.Empty Then
            iMethod = iMatch.PaymentMethod
        End If

        ' At most one payment per method is managed here. The first payment that uses the chosen
        ' method is reused.
        Dim iPayment As iPayment = (From i As iPayment In CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments
                                    Where i.Method.OID = iMethod.OID).FirstOrDefault
        If Equals(iPayment, Nothing) Then
            Dim posId As Guid = Guid.Empty
            ' A new payment is linked to the POS of the current device when one is set.
            If Not Equals(dbHelper.Defaults.CurrentDevice.POS, Nothing) Then
                posId = dbHelper.Defaults.CurrentDevice.POS.OID
            End If

            iPayment = New iPayment(Datasource.Session) With {.Method = iMethod, .Value = Datasource.Total, .POS = CType(Datasource.Session.GetObjectByKey(GetType(POS), posId), POS)}
            CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments.Add(iPayment)
        Else
            ' An existing payment takes the amount the other positive payments leave uncovered.
            ' With Total 100 and other payments of 30 and -5, only the 30 counts, so this payment
            ' becomes 70.
            Dim sum As Decimal = (From i As iPayment In CType(Datasource, Data.PersistentObjects.Model.Invoice).iPayments
                                  Where Not i.OID = iPayment.OID AndAlso i.Value > 0).Sum(Function(z) z.Value)
            iPayment.Value = Datasource.Total - sum
        End If
        ' Refreshing the currency manager lets the bound editor controls show the changed
        ' payments.
        Editor.CurrencyManager.Refresh()
    End Sub

#End Region

End Class

End Namespace
