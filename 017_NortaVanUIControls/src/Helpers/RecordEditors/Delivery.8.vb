' Part of the delivery record editor helper. It handles the payments grid, recomputes delivery
' totals and configures editors in the layout. The payments navigator handler blocks changes once
' the document is printed and asks for confirmation before rows are removed. CalculateSums and
' UpdateView derive the delivery amounts in a fixed chain: gross, then discount, other charges,
' tax and finally total. ControlName maps a bound field to its control name, and FindControl,
' LockEditor and FindAndApply depend on that lookup. LockIfPrinted sets each editor's read-only
' state from the PRINTED flag.
Imports NortaVan.Core.General
Imports NortaVan.Core.Extensions
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.RalvoRix
Imports NortaVan.Data.MobilePoint
Imports NortaVan.Core
Imports NortaVan.UI.BaseObjects
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel

#Region "Payments & Credit"

Namespace Helpers.RecordEditors

    Partial Public Class Delivery
        Inherits RecordEditorHelper



        ''' <summary>
        ''' Setting e.Handled to True cancels the navigator button's default action, and False lets
        ''' it proceed.
        ''' </summary>
        Private Sub Payments_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As NavigatorButtonClickEventArgs)

            ' A printed document cancels every button and shows a warning, so no payment row can
            ' be added or removed.
            If Datasource.PRINTED Then
                e.Handled = True
                UiHelper.ShowMessageBox("Ελεγχος εγγραφών", "Το παραστατικό έχει εκτυπωθεί . Δεν είναι δυνατή η μεταβολή των εγγραφών",
                                          MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Only Append and Remove are decided here; other button types keep whatever
                ' e.Handled already holds.
                Select Case e.Button.ButtonType
                    Case DevExpress.XtraEditors.NavigatorButtonType.Append
                        e.Handled = False
                    Case DevExpress.XtraEditors.NavigatorButtonType.Remove
                        ' Removal goes ahead only when the user answers Yes to the confirmation
                        ' box.
                        If UiHelper.ShowMessageBox("Διαγραφή πληρωμής", "Θέλετε να διαγράψετε τις επιλεγμένες εγγραφές",
                                                         MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            e.Handled = False
                        Else
                            e.Handled = True
                        End If
                End Select
            End If
        End Sub


        ''' <summary>
        ''' Recomputes every delivery total from its outgoing lines and only afterwards calls
        ''' CalculatePayments, so that call sees the updated totals.
        ''' </summary>
        Friend Sub CalculateSums()

            Dim Record = CType(Editor.Datasource, Model.Delivery)

            With Record
                ' Gross is the sum of each outgoing line's NetValue; for example, lines of 100 and
                ' 50 give 150.
                .GrossAmount = .Outgoings.Select(Function(o) o.NetValue).Sum
                ' Discount is a percentage of gross rounded to two decimals: 150 at a rate of 10
                ' gives 15, so NetAmount is 135. Each following step builds on the one above it,
                ' so their order matters.
                .Discount = System.Math.Round(.GrossAmount * .DiscountRate / 100, 2)
                .NetAmount = .GrossAmount - .Discount
                .PreTaxAmount = .NetAmount + .OtherCharges
                ' The tax rate comes from dbHelper.Vat for the company's country, the record's
                ' TaxStatus and PUBLISHED, and the resulting tax is rounded to two decimals.
                .Tax = Math.Round(.PreTaxAmount * Data.Controler.dbHelper.Vat(.Branch.Company.City.Country, .TaxStatus, .PUBLISHED), 2)
                .PayableAmount = .PreTaxAmount + .Tax
                ' Deposit sums the advances on the lines and is subtracted from the payable
                ' amount, leaving Total as the amount still due.
                .Deposit = .Outgoings.Select(Function(o) o.Advance).Sum
                .Total = .PayableAmount - .Deposit

            End With

            CalculatePayments()
        End Sub

        ''' <summary>
        ''' Refreshes the outgoing line for the given carpet and the delivery totals, then brings
        ''' the editor page back to the front.
        ''' </summary>
        Protected Friend Sub UpdateView(ByRef Row As Data.PersistentObjects.Model.Carpet)
            ' The carpet's OID is read through GetMemberValue and compared with the carpet OID of
            ' each outgoing line.
            Dim RowOID As Long = CLng(Row.GetMemberValue("OID"))
            Dim Record = CType(Editor.Datasource, Model.Delivery)

            ' When no outgoing line refers to this carpet, nothing is recalculated and only the
            ' page is reactivated.
            Dim OutGoingCarpet = Record.Outgoings.Where(Function(o) o.Carpet.OID = RowOID).Select(Function(o) o).FirstOrDefault
            If Not Object.Equals(OutGoingCarpet, Nothing) Then
                With OutGoingCarpet
                    ' GrossValue is set through SetMemberValue from the carpet's current Value,
                    ' and discount and net follow from it; for example, 200 at 5 percent gives 10
                    ' and 190.
                    .SetMemberValue("GrossValue", OutGoingCarpet.Carpet.Value)
                    .Discount = Math.Round(.GrossValue * .DiscountRate / 100, 2)
                    .NetValue = .GrossValue - .Discount
                End With
                Dim View = DirectCast(Editor.EditorHelper, Delivery).BandedView
                With OutGoingCarpet.Delivery

                    ' Unlike CalculateSums, gross here sums each carpet's Value rather than the
                    ' line NetValue, and tax uses the ACCEPTER's TaxStatus instead of the
                    ' delivery's.
                    .GrossAmount = .Outgoings.Sum(Function(x) x.Carpet.Value)
                    .Discount = Math.Round(.GrossAmount * .DiscountRate / 100, 2)
                    .NetAmount = .GrossAmount - .Discount
                    .PreTaxAmount = .NetAmount + .OtherCharges
                    .Tax = Math.Round(.PreTaxAmount * Data.Controler.dbHelper.Vat(.Branch.Company.City.Country, .ACCEPTER.TaxStatus, .PUBLISHED), 2)
                    .PayableAmount = .PreTaxAmount + .Tax
                    .Deposit = .Outgoings.Sum(Function(x) x.Advance)
                    .Total = .PayableAmount - .Deposit
                End With

            End If

            ' Runs whether or not a matching line was found.
            UiHelper.View.ActivateContainer(CType(Editor.EditorPage, DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer))
        End Sub

        ''' <summary>
        ''' Returns Nothing when the layout has no control with this name.
        ''' </summary>
        Private ReadOnly Property Delivery_Publisher As oGridLookupEdit
            Get
                Return CType(Editor.LayoutControl.Controls("Invoices_ACCEPTER"), oGridLookupEdit)
            End Get
        End Property
        Private ReadOnly Property Delivery_DocumentType As oGridLookupEdit
            Get
                Return CType(Editor.LayoutControl.Controls("Invoices_TYPE"), oGridLookupEdit)
            End Get
        End Property
        ''' <summary>
        ''' Ensures a masked numeric column for Column exists in the banded view with a footer
        ''' summary; a missing column is created in the dx_gb_Totals band at a fixed width of 80
        ''' pixels.
        ''' </summary>
        Private Sub InitGridColumn(Column As String, Caption As String, Format As String, Optional Summary As DevExpress.Data.SummaryItemType = DevExpress.Data.SummaryItemType.Sum)
            Try
                Dim Col = BandedView.Columns.ColumnByFieldName(Column)
                If Object.Equals(Col, Nothing) Then
                    Col = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn With {.Name = Column, .FieldName = Column, .Caption = Caption, .Visible = True, .MinWidth = 80, .Width = 80, .MaxWidth = 80}
                    dx_gb_Totals.Columns.Add(DirectCast(Col, DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn))
                End If

                If Not Object.Equals(Col, Nothing) Then
                    With Col
                        ' Each call builds a new text repository item whose numeric mask, taken
                        ' from Format, also drives the display format.
                        Dim TextEdit As New RepositoryItemTextEdit
                        With TextEdit.Mask
                            .UseMaskAsDisplayFormat = True
                            .MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                            .EditMask = Format
                        End With
                        .ColumnEdit = TextEdit
                        ' The footer summary uses Summary, which defaults to Sum, formatted as
                        ' currency with two decimals; each call adds another summary item to the
                        ' column.
                        .Summary.Add(New DevExpress.XtraGrid.GridColumnSummaryItem(Summary, Column, "{0:c2}"))
                    End With
                End If
            Catch ex As Exception

            End Try
        End Sub
        ''' <summary>
        ''' Resolves a field name to its oTextEdit through ControlName and yields Nothing when no
        ''' control has that name.
        ''' </summary>
        Private Function FindControl(FieldName As String) As oTextEdit
            Return CType(Editor.LayoutControl.Controls(ControlName(FieldName)), oTextEdit)
        End Function
        ''' <summary>
        ''' A field without a matching control is ignored.
        ''' </summary>
        Private Sub LockEditor(FieldName As String)
            Dim Editor As oTextEdit = FindControl(FieldName)
            If Not Object.Equals(Editor, Nothing) Then
                Editor.ReadOnly = True
            End If
        End Sub
        ''' <summary>
        ''' Attaches oTextEditor_Validating and enlarges the font by 8 pixels in bold; calling this
        ''' twice for the same field attaches the handler twice.
        ''' </summary>
        Private Sub FindAndApply(FieldName As String)
            Dim Editor As oTextEdit = FindControl(FieldName)
            If Not Object.Equals(Editor, Nothing) Then
                AddHandler Editor.Validating, AddressOf oTextEditor_Validating
                Editor.Font = New System.Drawing.Font("Segoe UI Light", Editor.Font.Size + 8, FontStyle.Bold, GraphicsUnit.Pixel)
            End If
        End Sub
        ''' <summary>
        ''' Returns the name of the control on the first root layout item whose first data binding
        ''' member equals FieldName, compared case-sensitively. Otherwise it falls back to
        ''' TableName_FieldName, so field Total in a table Delivery gives Delivery_Total.
        ''' </summary>
        Private Function ControlName(FieldName As String) As String
            Dim Item As DevExpress.XtraLayout.BaseLayoutItem = CType(MyBase.Layout, DevExpress.XtraLayout.LayoutControl).Root.Items.Where(Function(x) Not Object.Equals(x, Nothing) AndAlso Not Object.Equals(CType(x, DevExpress.XtraLayout.LayoutControlItem).Control, Nothing) AndAlso
                                                        Not Object.Equals(CType(x, DevExpress.XtraLayout.LayoutControlItem).Control.DataBindings, Nothing) AndAlso Not Object.Equals(CType(x, DevExpress.XtraLayout.LayoutControlItem).Control.DataBindings(0).BindingMemberInfo.BindingMember, Nothing) AndAlso
                                                        CType(x, DevExpress.XtraLayout.LayoutControlItem).Control.DataBindings(0).BindingMemberInfo.BindingMember.Equals(FieldName)).FirstOrDefault()

            If Not Object.Equals(Item, Nothing) Then
                Return CType(Item, DevExpress.XtraLayout.LayoutControlItem).Control.Name
            Else
                Return String.Format("{0}_{1}", infos.TableName(), FieldName)
            End If
        End Function

        Private Sub LockIfPrinted()
            ' _control is late-bound, so members such as field are resolved at run time.
            For Each _control In Editor.LayoutControl.Controls
                Try
                    Select Case _control.GetType
                        ' Lookup, date, image-combo and memo editors follow PRINTED unless their
                        ' field name is in LockedAnyway, which leaves their state unchanged.
                        Case GetType(oGridLookupEdit), GetType(oDateEdit), GetType(oImageComboBoxEdit), GetType(oMemoEdit)
                            If Not Object.Equals(_control.field, Nothing) AndAlso Not Object.Equals(_control.field.Name, Nothing) AndAlso
                               Not LockedAnyway.Contains(_control.field.Name) Then
                                CType(_control, BaseEdit).ReadOnly = Datasource.PRINTED
                            End If
                        Case GetType(oTextEdit)
                            ' In both branches a text editor with LockedAnyway stays read-only and
                            ' otherwise follows PRINTED, whether or not the field has an
                            ' oFieldEntryMethod attribute.
                            If Not Object.Equals(_control.field, Nothing) AndAlso Not Object.Equals(CType(_control, oTextEdit).Field.FindAttributeInfo(GetType(oFieldEntryMethod)), Nothing) Then
                                With CType(_control, oTextEdit)
                                    If .LockedAnyway Then
                                        .ReadOnly = True
                                    Else
                                        .ReadOnly = Datasource.PRINTED
                                    End If
                                End With
                            ElseIf Not Object.Equals(_control.field, Nothing) AndAlso Object.Equals(CType(_control, oTextEdit).Field.FindAttributeInfo(GetType(oFieldEntryMethod)), Nothing) Then
                                With CType(_control, oTextEdit)
                                    If .LockedAnyway Then
                                        .ReadOnly = True
                                    Else
                                        .ReadOnly = Datasource.PRINTED
                                    End If
                                End With
                            End If

                        Case GetType(DevExpress.XtraGrid.GridControl)
                            ' For a grid, only its main view, cast as GridView, is made read-only.
                            CType(CType(_control, DevExpress.XtraGrid.GridControl).MainView, GridView).OptionsBehavior.ReadOnly = Datasource.PRINTED
                    End Select
                Catch ex As Exception
                    ' A failure on one control shows its message, and the loop then continues with
                    ' the next control.
                    UiHelper.ShowMessageBox("Κλείδωμα πεδίου", ex.Message, vbOKOnly, MessageBoxIcon.Exclamation)
                End Try
            Next
        End Sub
    End Class
End Namespace
#End Region
