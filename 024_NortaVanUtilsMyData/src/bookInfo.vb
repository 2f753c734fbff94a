''' <summary>
''' Serializable data holder with no logic. It carries a continuation token, the counterpart VAT
''' number, issue date, invoice and detail types, and a self-pricing flag. It also holds the net,
''' VAT, withheld, other-tax, stamp-duty, fee, deduction, third-party and gross amounts, plus a
''' count and minimum and maximum marks.
''' </summary>
<Serializable>
Public Class bookInfo
    Public Property continuationToken As continuationTokenType
    Public Property counterVatNumber As String

    Public Property issueDate As Date

    Public Property invType As String

    Public Property selfpricing As Boolean

    Public Property invoiceDetailType As Integer

    Public Property netValue As Double

    Public Property vatAmount As Double

    Public Property withheldAmount As Double

    Public Property otherTaxesAmount As Double

    Public Property stampDutyAmount As Double

    Public Property feesAmount As Double

    Public Property deductionsAmount As Double

    Public Property thirdPartyAmount As Double

    Public Property grossValue As Double

    Public Property count As Integer

    Public Property minMark As String

    Public Property maxMark As String

End Class
