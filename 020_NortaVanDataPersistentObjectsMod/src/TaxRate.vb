Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
<oTableCategorie(TableCategorie.VAT, False, False),
    Persistent("TaxRates"), DeferredDeletion(False), OptimisticLocking(False)>
Public Class TaxRate
  Inherits XPCustomObject

  ''' <summary>
  ''' Key(True) lets XPO generate OID when the row is first saved, so it stays 0 on a new unsaved
  ''' object.
  ''' </summary>
  <Key(True)>
  Public Property OID As Int32
    Get
      Return fOID
    End Get
    Set(value As Int32)
      SetPropertyValue(Of Int32)("OID", fOID, value)
    End Set
  End Property
  Dim fOID As Int32

  ''' <summary>
  ''' The unique index idx_vat is declared on TaxStatus and extends to TaxScale and StartDate, so
  ''' the database rejects a second row with the same three values. For example, two rates for one
  ''' status and scale are allowed only if their start dates differ.
  ''' </summary>
  <Indexed("TaxScale;StartDate", Name:="idx_vat", Unique:=True)>
  Public Property TaxStatus As TaxStatuses
    Get
      Return fTaxStatus
    End Get
    Set(value As TaxStatuses)
      SetPropertyValue("TaxStatus", fTaxStatus, value)
    End Set
  End Property
  Dim fTaxStatus As TaxStatuses

  Public Property TaxScale As TaxScales
    Get
      Return fTaxScale
    End Get
    Set(value As TaxScales)
      SetPropertyValue("TaxScale", fTaxScale, value)
    End Set
  End Property
  Dim fTaxScale As TaxScales

  Public Property StartDate As DateTime
    Get
      Return fStartDate
    End Get
    Set(value As DateTime)
      SetPropertyValue("StartDate", fStartDate, value)
    End Set
  End Property
  Dim fStartDate As DateTime


  <oColumnRole(FieldRole.Money)>
  Public Property Value As Decimal
    Get
      Return fValue
    End Get
    Set(value As Decimal)
      SetPropertyValue("Value", fValue, value)
    End Set
  End Property
  Dim fValue As Decimal

  Public Sub New()
    MyBase.New(Session.DefaultSession)
  End Sub
  Public Sub New(session As Session)
    MyBase.New(session)
  End Sub
  Public Overrides Sub AfterConstruction()
    MyBase.AfterConstruction()
  End Sub
End Class
