' Validates an invoice object and collects each problem as an InvoiceValidationException, tagged
' with an error group and a TraceEventType severity. GetErrors is the entry point. It runs the
' per-area checks in a fixed order, adds wholesale checks only for wholesale document types and
' MyData checks only on request, then sorts the combined list. The private checks share no state;
' each reads the invoice and returns its own new list. The invoice is passed as Object and is cast
' to Invoice, Delivery, Sale or Payment wherever a typed member is needed.
Imports DevExpress.XtraPrinting
Imports NortaVan.Core.General.Exceptions
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Core.General
#If Not _BUSINESSLOGIC Then
Imports DevExpress.Xpo
#End If

Partial Public Class InvoiceHelper
  Partial Public Class Errors
    Public Shared Function GetErrors(ByVal Invoice As Object, Optional ByVal MyData As Boolean = False) As List(Of NortaVan.Core.General.Exceptions.InvoiceValidationException)
      Dim res As New List(Of NortaVan.Core.General.Exceptions.InvoiceValidationException)
      res.AddRange(GetGeneralErrors(Invoice))
      res.AddRange(GetPaymentErrors(Invoice))
      res.AddRange(GetHeaderErrors(Invoice))
      ' The Invoice cast requires every caller to pass an Invoice-derived object, whatever the
      ' parameter type says.
      If IsWholesale(CType(Invoice, Invoice).TYPE.MyDataCode) Then
        res.AddRange(GetWholesaleErrors(Invoice))
      End If
      res.AddRange(GetDetailsErrors(Invoice))
      res.AddRange(GetFooterErrors(Invoice))
      res.AddRange(GetPrintingErrors(Invoice))
      ' MyData checks are opt-in, so ordinary validation skips them unless the caller passes True.
      If MyData Then
        res.AddRange(GetMyDataErrors(Invoice))
      End If
      ' TraceEventType values rise as severity falls (Critical 1, Error 2, Warning 4), so the
      ' ascending sort lists Critical entries first.
      Return res.OrderBy(Function(x) x.EventType).ToList
    End Function
    Private Shared Function GetErrorLevel(ByVal Invoice) As TraceEventType

    End Function

    Private Shared Function GetGeneralErrors(ByVal invoice As Object) As List(Of InvoiceValidationException)
      Dim res As New List(Of InvoiceValidationException)
      Dim MyDataErrorGroup As NortaVan.Core.General.MyData.InvErrorGroup = NortaVan.Core.General.MyData.InvErrorGroup.General
      ' Both checks here add Critical entries, which carry a message saying printing is not
      ' possible.
      If invoice.Branch.Company.ENABLED = False Then
        res.Add(New InvoiceValidationException("Η επιχείρηση δεν είναι ενεργή. Δεν είναι δυνατή η εκτύπωση", MyDataErrorGroup, TraceEventType.Critical))
      End If
      If invoice.Branch.Company.ENABLED = False Then
        res.Add(New InvoiceValidationException("Το υποκατάστημα δεν είναι ενεργό. Δεν είναι δυνατή η εκτύπωση", MyDataErrorGroup, TraceEventType.Critical))
      End If
      Return res
    End Function

    Private Shared Function GetPaymentErrors(ByVal invoice As Object) As List(Of InvoiceValidationException)
      Dim res As New List(Of InvoiceValidationException)
      Dim MyDataErrorGroup As NortaVan.Core.General.MyData.InvErrorGroup = NortaVan.Core.General.MyData.InvErrorGroup.Payment
      ' The cast is chosen by the persistent class name, so subclasses with another FullName get
      ' no amount check.
      Select Case invoice.ClassInfo.FullName
        Case GetType(Delivery).FullName
          Dim TotalCashed = CType(invoice, Delivery).iPayments.Sum(Function(x) x.Value)
          ' The comparison is exact. For example, a Total of 10.00 with payments of 6.00 and 3.99
          ' (summing to 9.99) adds a Critical error.
          If TotalCashed <> CType(invoice, Delivery).Total Then
            res.Add(New InvoiceValidationException("Το τελικό ποσό δεν συμφωνεί με το ποσό της είσπραξης", MyDataErrorGroup, TraceEventType.Critical))
          End If
        Case GetType(Sale).FullName
          Dim TotalCashed = CType(invoice, Sale).iPayments.Sum(Function(x) x.Value)
          If TotalCashed <> CType(invoice, Sale).Total Then
            res.Add(New InvoiceValidationException("Το τελικό ποσό δεν συμφωνεί με το ποσό της είσπραξης", MyDataErrorGroup, TraceEventType.Critical))
          End If
        Case GetType(Payment).FullName
          Dim TotalCashed = CType(invoice, Payment).iPayments.Sum(Function(x) x.Value)
          If TotalCashed <> CType(invoice, Payment).Amount Then
            res.Add(New InvoiceValidationException("Το τελικό ποσό δεν συμφωνεί με το ποσό της είσπραξης", MyDataErrorGroup, TraceEventType.Critical))
          End If
      End Select

      ' The card and POS checks apply only when the company's city is in Greece. Romania and all
      ' other countries get no checks in this part.
      Select Case CType(invoice, Invoice).Branch.Company.City.Country
        Case Countries.Greece
          ' This check runs when at least one payment uses a card method. It rejects a branch
          ' whose fiscal printer type is Unknown or tormosv2.
          If CType(invoice, Invoice).iPayments.Where(Function(x) x.Method.MyDataCode = Core.General.MyData.paymentMethod.Credit_Card).Count > 0 Then
            If CType(invoice, Invoice).Branch.FiscalPrinter.FiscalPrinterType = NortaVan.Core.General.FiscalPrinter.Unknown OrElse CType(invoice, Invoice).Branch.FiscalPrinter.FiscalPrinterType = NortaVan.Core.General.FiscalPrinter.tormosv2 Then
              res.Add(New InvoiceValidationException("Δεν είναι δυνατή η λήψη υπογραφής πληρωμών", MyDataErrorGroup, TraceEventType.Critical))
            End If
          End If
          If CType(invoice, Invoice).iPayments.Where(Function(x) x.Method.MyDataCode = Core.General.MyData.paymentMethod.Credit_Card).Count > 0 Then
            ' An OID equal to Nothing, the type's default value, is treated as no POS assigned to
            ' the current device.
            If dbHelper.Defaults.CurrentDevice.POS.OID = Nothing Then
              res.Add(New InvoiceValidationException("Το όχημα που επιλέξατε δεν έχει έγκυρο POS", MyDataErrorGroup, TraceEventType.Critical))
            End If
          End If
          If CType(invoice, Invoice).iPayments.Where(Function(x) x.Method.MyDataCode = Core.General.MyData.paymentMethod.Credit_Card).Count > 0 Then
            ' The test requires an assigned POS, so the "no POS" and "inactive POS" errors never
            ' both appear for one invoice.
            If dbHelper.Defaults.CurrentDevice.POS.OID <> Nothing AndAlso dbHelper.Defaults.CurrentDevice.POS.ENABLED = False Then
              res.Add(New InvoiceValidationException("Το POS είναι ανενεργό", MyDataErrorGroup, TraceEventType.Critical))
            End If
          End If
        Case Countries.Romania

      End Select
      Return res
    End Function

    ''' <summary>
    ''' The severity follows ItMustBeDigitallySigned: a false result gives Warning, and a true
    ''' result gives Critical.
    ''' </summary>
    Private Shared Function GetMyDataFieldErrorLevel(ByVal Row As Object) As TraceEventType
      Dim item As Object = Row
      Dim Result As Boolean = True
      Dim res = TraceEventType.Error
      Dim lErrorLevel = ItMustBeDigitallySigned(item)
      If Not lErrorLevel Then
        Return TraceEventType.Warning
      Else
        If lErrorLevel = Result Then Return TraceEventType.Critical
      End If
      Return res
    End Function

  End Class
End Class
