' Holds an invoice's monetary totals, attached to an invoice through its Summary property. Nothing
' here computes these totals or checks them against line items or payments.
Option Strict On
Option Explicit On
Option Infer Off

Namespace Simply.Schema.Invoice
   Public Class Summary
      ''' <summary>
      ''' Decimal keeps base-ten amounts exact, so sums of cent values do not drift the way Double
      ''' sums can.
      ''' </summary>
      Public Property totalNetValue As Decimal
      Public Property totalWithheldAmount As Decimal
      Public Property totalFeesAmount As Decimal
      Public Property totalStampDutyAmount As Decimal
      Public Property totalVatAmount As Decimal
      Public Property totalOtherTaxesAmount As Decimal
      Public Property totalDeductionsAmount As Decimal
      Public Property totalGrossValue As Decimal
      Public Property totalAllowances As Decimal
      Public Property totalAllowancesWithoutLines As Decimal
      Public Property totalCharges As Decimal
      Public Property totalSpecialCharges As Decimal
   End Class
End Namespace
