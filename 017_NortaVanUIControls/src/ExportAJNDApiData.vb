' Turns one persisted document row into export-ready strings. The constructor reads the document
' type's fiscal code, the issuer and receiver VAT numbers, the publish date, the number and the
' series code, and formats three amounts; afterwards the values are only read through read-only
' properties. Amounts use a caller-chosen decimal character. The A, B, D and E categories stay at
' zero, and the C category carries the row's pre-tax, tax and payable totals.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports Persistent = NortaVan.Data.PersistentObjects

Public Class iLine
End Class

Public Class elineData

  Private _FiscalCode As DocumentFiscalCodes
  ''' <summary>
  ''' Not changed anywhere in the class, so every instance reports TransSign.NORMAL.
  ''' </summary>
  Private _ValueSign As TransSign = TransSign.NORMAL
  Private _vatNumberIssue As String
  Private _vatNumberReceive As String
  Private _published As DateTime
  Private _sDocumentType As String
  Private _sSeiraTheorisis As String
  Private _nDocumentNumber As String
  Private _netVatA As String
  Private _netVatB As String
  Private _netVatC As String
  Private _netVatD As String
  Private _netVatE As String
  Private _sumVatA As String
  Private _sumVatB As String
  Private _sumVatC As String
  Private _sumVatD As String
  Private _sumDocument As String

  Private _HasErrors As Boolean = False
  Public ReadOnly Property HasErrors As Boolean
    Get
      Return _HasErrors
    End Get
  End Property

  ''' <summary>
  ''' Row must hold TYPE, ACCEPTER and SERIE as the model types cast below. A Nothing in any of them
  ''' throws on the member access that follows, and a value of another type throws in DirectCast.
  ''' </summary>
  Public Sub New(ByVal Row As XPCustomObject, Optional DecimalSeparator As DecimalSeparator = DecimalSeparator.Dot)
    'row amounts identification 
    ' 1,1a,3a,4,5a,6a
    Dim DecimalChar As String = ""
    ' Any value other than Dot or Comma leaves DecimalChar empty, so the zero placeholders read
    ' "000".
    Select Case DecimalSeparator
      Case Core.General.DecimalSeparator.Dot
        DecimalChar = "."
      Case Core.General.DecimalSeparator.Comma
        DecimalChar = ","
    End Select
    Dim DEFAULT_DECIMAL_EXPR As String = String.Format("0{0}00", DecimalChar)
    _netVatA = DEFAULT_DECIMAL_EXPR
    _netVatB = DEFAULT_DECIMAL_EXPR
    _netVatD = DEFAULT_DECIMAL_EXPR
    _netVatE = DEFAULT_DECIMAL_EXPR
    _sumVatA = DEFAULT_DECIMAL_EXPR
    _sumVatB = DEFAULT_DECIMAL_EXPR
    _sumVatD = DEFAULT_DECIMAL_EXPR

    With Row

      _FiscalCode = DirectCast(DirectCast(Row, XPCustomObject).GetMemberValue("TYPE"), Data.PersistentObjects.Model.DocumentType).FiscalCode
      ' Both VAT numbers come from the same ACCEPTER customer: the issuer is the company that owns
      ' the customer's branch, and the receiver is the customer itself.
      _vatNumberIssue = DirectCast(DirectCast(Row, XPCustomObject).GetMemberValue("ACCEPTER"), Data.PersistentObjects.Model.Customer).Branch.Company.Vat
      _vatNumberReceive = DirectCast(DirectCast(Row, XPCustomObject).GetMemberValue("ACCEPTER"), Data.PersistentObjects.Model.Customer).Vat
      _published = .GetMemberValue("PUBLISHED")
      _nDocumentNumber = .GetMemberValue("NUMBER").ToString
      _sSeiraTheorisis = CType(.GetMemberValue("SERIE"), Data.PersistentObjects.Model.DocumentSerie).CODE.ToString

      ' Math.Round uses banker's rounding by default, and the invariant culture guarantees a '.'
      ' for Replace to swap. For example, 12.345 rounds to 12.34 and becomes "12,34" with Comma.
      ' Convert.ToDecimal turns a Nothing value into 0, giving "0.00".
      _netVatC = Math.Round(Convert.ToDecimal(.GetMemberValue("PreTaxAmount")), 2).ToString("0.00", System.Globalization.CultureInfo.InvariantCulture).Replace(".", DecimalChar)
      _sumVatC = Math.Round(Convert.ToDecimal(.GetMemberValue("Tax")), 2).ToString("0.00", System.Globalization.CultureInfo.InvariantCulture).Replace(".", DecimalChar)
      _sumDocument = Math.Round(Convert.ToDecimal(.GetMemberValue("PayableAmount")), 2).ToString("0.00", System.Globalization.CultureInfo.InvariantCulture).Replace(".", DecimalChar)

    End With

  End Sub

  Public ReadOnly Property FiscalCode As DocumentFiscalCodes
    Get
      Return _FiscalCode
    End Get
  End Property

  Public ReadOnly Property ValueSign As TransSign
    Get
      Return _ValueSign
    End Get
  End Property

  Public ReadOnly Property VatNumberIssue As String
    Get
      Return _vatNumberIssue
    End Get
  End Property

  Public ReadOnly Property VatNumberReceive As String
    Get
      Return _vatNumberReceive
    End Get
  End Property

  Public ReadOnly Property Published As DateTime
    Get
      Return _published
    End Get
  End Property

  Public ReadOnly Property SDocumentType As String
    Get
      Return _sDocumentType
    End Get
  End Property

  Public ReadOnly Property SSeiraTheorisis As String
    Get
      Return _sSeiraTheorisis
    End Get
  End Property

  Public ReadOnly Property NDocumentNumber As String
    Get
      Return _nDocumentNumber
    End Get
  End Property

  Public ReadOnly Property NetVatA As String
    Get
      Return _netVatA
    End Get
  End Property

  Public ReadOnly Property NetVatB As String
    Get
      Return _netVatB
    End Get
  End Property

  Public ReadOnly Property NetVatC As String
    Get
      Return _netVatC
    End Get
  End Property

  Public ReadOnly Property NetVatD As String
    Get
      Return _netVatD
    End Get
  End Property

  Public ReadOnly Property NetVatE As String
    Get
      Return _netVatE
    End Get
  End Property

  Public ReadOnly Property SumVatA As String
    Get
      Return _sumVatA
    End Get
  End Property

  Public ReadOnly Property SumVatB As String
    Get
      Return _sumVatB
    End Get
  End Property

  Public ReadOnly Property SumVatC As String
    Get
      Return _sumVatC
    End Get
  End Property

  Public ReadOnly Property SumVatD As String
    Get
      Return _sumVatD
    End Get
  End Property

  Public ReadOnly Property SumDocument As String
    Get
      Return _sumDocument
    End Get
  End Property

End Class
