' GetGridData builds the data for whichever customer analysis view is requested. It gathers the
' current customer's OID plus the OIDs of related customers flagged AllowMerge. Most views then
' run an XPO query filtered by those OIDs, each on a fresh unit of work from dbHelper, and
' materialize it into a list. The balance view turns invoices into BalanceRow objects and walks
' them from oldest to newest to number them and keep a running total. The carpets view is handed
' to FilterCarpets, related customers are matched by parent only, and any other view yields
' Nothing.
Imports Babel.Calendar.Base
Imports DevExpress.Data.Extensions
Imports DevExpress.Spreadsheet
Imports DevExpress.Export
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraSpellChecker
Imports DevExpress.Utils.Extensions
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports InvoiceHelper

Partial Public Class uc_CustomerAnalysis
    Inherits NortaVan.UI.BaseObjects.oFlyoutPanelControlBase


#Region " GetGridData "

    ''' <summary>
    ''' Returns Nothing when no Customer is set; otherwise a List whose element type depends on
    ''' View.
    ''' </summary>
    Private Function GetGridData(View As View, Optional Year As Short = 0, Optional Previews As Boolean = True, Optional State As CarpetStates = Nothing) As Object

        Dim cids As List(Of Guid)

        Dim data As Object = Nothing

        If Customer Is Nothing Then Return data

        cids = New List(Of Guid)
        cids.Add(Customer.OID)
        ' Records of merged related customers are shown together with the main customer's own
        ' records.
        cids.AddRange(Customer.RelatedCustomers.Where(Function(x) x.AllowMerge).Select(Function(y) y.Customer.OID))


        Select Case View

            Case uc_CustomerAnalysis.View.Carpets
                data = FilterCarpets(Year, -1, 11)

            Case uc_CustomerAnalysis.View.Apps


                ' Appointments are sorted by DoDate, newest first.
                data = (From i In New XPQuery(Of Appointment)(dbHelper.NewUnitOfWork)
                        Where cids.Contains(i.Customer.OID)
                        Order By i.DoDate Descending
                        Select i).ToList()


            Case uc_CustomerAnalysis.View.Balance
                Dim balance As New List(Of BalanceRow)

                ' Rows come newest first; AA and Total start at zero and are filled by the loop
                ' below. Pieces counts incomings for receipts, counts outgoings times the
                ' BalanceColumn and QuantitySign factors for deliveries, and is 0 for other
                ' invoice types. Address falls back to a fixed text when the invoice is not a
                ' Receipt, Delivery or Sale.
                balance = (From o In New XPQuery(Of Invoice)(dbHelper.NewUnitOfWork)
                           Where cids.Contains(o.ACCEPTER.OID)
                           Order By o.PUBLISHED Descending
                           Select o, Rank = 0
                           Select New BalanceRow() With {
                               .AA = Rank,
                               .Table = o.ClassInfo.TableName,
                               .OID = o.OID,
                               .Published = o.PUBLISHED,
                               .Category = "",
                               .Type = o.TYPE.CODE,
                               .Serie = o.SERIE.CODE,
                               .Number = o.NUMBER,
                               .Pieces = If(TypeOf (o) Is Receipt, CType(o, Receipt).Incomings.Count,
                                            If(TypeOf (o) Is Delivery, CType(o, Delivery).Outgoings.Count * InvoiceHelper.Matching.BalanceColumn(o.ClassInfo.FullName, o.TYPE) * InvoiceHelper.Matching.QuantitySign(o.ClassInfo.FullName, o.TYPE), 0)),
                               .Credit = CalculateCredit(o),
                               .Debit = CalculateDebit(o),
                               .Advance = CalculateAdvance(o),
                               .Remarks = o.Remarks,
                               .Total = 0,
                               .Branch = o.Branch,
                               .Address = If(TypeOf (o) Is Receipt, CType(o, Receipt).DeliveryAddress.DESCRIPTION,
                                             If(TypeOf (o) Is Delivery, CType(o, Delivery).DeliveryAddress.DESCRIPTION,
                                                If(TypeOf (o) Is Sale, CType(o, Sale).DeliveryAddress.DESCRIPTION, "Αγνωση"))),
                               .Customer = String.Format("{0} - {1}", o.ACCEPTER.Counter, o.ACCEPTER.FullName),
                               .Printed = o.PRINTED,
                               .TaxMark = o.TaxMark
                            }).ToList()


                ' The loop runs from the last index, the oldest row, up to 0, so each row can add
                ' its Debit minus Credit to the Total already computed for the older row at i+1.
                ' AA = Count - i numbers the oldest row 1. Example with three rows whose Debit
                ' minus Credit are 50, -20, 100 (newest first): i=2 gives AA 1, Total 100; i=1
                ' gives AA 2, Total 80; i=0 gives AA 3, Total 130.
                For i As Integer = balance.Count - 1 To 0 Step -1

                    Select Case i
                        Case 0
                            ' With a single row, index 0 is also the last one, so it must not read
                            ' balance(i + 1), which would be out of range. Case 0 is tested before
                            ' Case balance.Count - 1, so this branch catches that case.
                            If balance.Count = 1 Then
                                With balance(i)
                                    .AA = balance.Count - i
                                    .Total = balance(i).Debit - balance(i).Credit
                                End With
                            Else
                                With balance(i)
                                    .AA = balance.Count - i
                                    .Total = balance(i + 1).Total + balance(i).Debit - balance(i).Credit
                                End With
                            End If
                        ' The oldest row starts the running total from its own Debit minus Credit.
                        Case balance.Count - 1
                            With balance(i)
                                .AA = balance.Count - i
                                .Total = balance(i).Debit - balance(i).Credit
                            End With

                        Case Else
                            With balance(i)
                                .AA = balance.Count - i
                                .Total = balance(i + 1).Total + balance(i).Debit - balance(i).Credit
                            End With
                    End Select
                Next

                data = balance


            Case uc_CustomerAnalysis.View.Messages
                ' If loading fails, the error is reported through UiHelper.SendError and data
                ' stays Nothing.
                Try

                    data = (From i In New XPQuery(Of SmsMessage)(dbHelper.NewUnitOfWork)
                            Where cids.Contains(i.Customer.OID)
                            Select i).ToList()


                Catch Exc As Exception
                    UiHelper.SendError("Φόρτωση sms", Exc)


                End Try
            Case uc_CustomerAnalysis.View.Notes


                ' The filtered query is ordered by Created, newest first, and only then
                ' materialized.
                Dim notes = (From i In New XPQuery(Of Note)(dbHelper.NewUnitOfWork)
                             Where cids.Contains(i.Customer.OID)
                             Select i)

                data = (From i In notes
                        Order By i.Created Descending
                        Select i).ToList()


            Case uc_CustomerAnalysis.View.Calls
                ' Same pattern as notes: the query is filtered, ordered by Created descending, and
                ' then materialized.
                Dim calls = (From i In New XPQuery(Of CallLog)(dbHelper.NewUnitOfWork)
                             Where cids.Contains(i.Customer.OID)
                             Select i)

                data = (From i In calls
                        Order By i.Created Descending
                        Select i).ToList()

            Case uc_CustomerAnalysis.View.Addresses


                data = (From i In New XPQuery(Of Address)(dbHelper.NewUnitOfWork)
                        Where cids.Contains(i.Customer.OID)
                        Select i).ToList()


            Case uc_CustomerAnalysis.View.RelatedCustomers

                ' Only entries whose Parent is the main customer are listed; merged customers are
                ' not included here.
                data = (From i In New XPQuery(Of RelatedCustomer)(dbHelper.NewUnitOfWork)
                        Where i.Parent.OID = Customer.OID
                        Select i).ToList()


            Case Else

                data = Nothing

        End Select

        Return data

    End Function

#End Region

End Class
