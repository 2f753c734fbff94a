' Wraps carpet records for working with them in memory, each backed by a unit of work that is
' created on first use. The outer class hands out that unit of work and a list of nested Carpet
' wrappers. Each wrapper pairs a persistent carpet record with its scanned, incoming and outgoing
' records. It also carries values that callers set themselves, such as quantity, basics, repairs,
' status and the gross, net and discount amounts.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports System.Linq.Expressions
Imports NortaVan.Data.PersistentObjects.Model

Public Class NewCarpetHelper
  Private _uow As oUnitOfWork
  Private _Carpets As List(Of Carpet)

  Public ReadOnly Property UnitOfWork As oUnitOfWork
    Get
      ' The unit of work is created once, on the first read, and the same instance is returned
      ' after that, so every caller of this helper shares one unit of work.
      If Object.Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
      Return _uow
    End Get
  End Property

  Public ReadOnly Property Carpets As List(Of Carpet)
    Get
      Return _Carpets
    End Get
  End Property

  Protected Sub Calculate()

  End Sub

  ''' <summary>
  ''' This nested class has the same name as the model's Carpet type, so that type is written out in
  ''' full wherever it is meant.
  ''' </summary>
  Public Class Carpet
    Private _OID As Long
    Private _Carpet As NortaVan.Data.PersistentObjects.Model.Carpet
    Private _Incoming As Incoming
    Private _Outgoing As Outgoing
    Private _Scanned As ScannedCarpet
    Private _Quantity As Decimal
    Private _Price As Decimal
    Private _CleaningValue As Decimal

    Private _HasBasics As Boolean
    Private _Basic As String
    Private _MainUnit As String

    Private _Repairing As Boolean
    Private _Repairs As String

    ''' <summary>
    ''' A new wrapper has the INCOMING state until a caller changes it.
    ''' </summary>
    Private _Status As CarpetStates = CarpetStates.INCOMING
    Private _GrossValue As Decimal
    Private _netValue As Decimal
    Private _discount As Decimal

    ''' <summary>
    ''' The constructor sets only the identity and the linked records, so quantity, prices and flags
    ''' start at zero, Nothing or False.
    ''' </summary>
    Sub New(OID As Long, c As NortaVan.Data.PersistentObjects.Model.Carpet, s As ScannedCarpet, i As Incoming, o As Outgoing)
      _OID = OID
      _Carpet = c
      _Scanned = s

      _Incoming = i
      _Outgoing = o
    End Sub

    Public Property OID As Long
      Get
        Return _OID
      End Get
      Set(value As Long)
        _OID = value
      End Set
    End Property

    Public ReadOnly Property CarpetRecord As NortaVan.Data.PersistentObjects.Model.Carpet
      Get
        Return _Carpet
      End Get
    End Property

    Public ReadOnly Property Incoming As Incoming
      Get
        Return _Incoming
      End Get
    End Property

    Public ReadOnly Property Outgoing As Outgoing
      Get
        Return _Outgoing
      End Get
    End Property

    Public ReadOnly Property Scanned As ScannedCarpet
      Get
        Return _Scanned
      End Get
    End Property

    ''' <summary>
    ''' This reads through to the wrapped record, so it needs a carpet record that is not Nothing.
    ''' </summary>
    Public ReadOnly Property Keeping As Boolean
      Get
        Return _Carpet.SafeKeeping
      End Get
    End Property

    Public Property HasBasics As Boolean
      Get
        Return _HasBasics
      End Get
      Set(value As Boolean)
        _HasBasics = value
      End Set
    End Property

    Public Property Basics As String
      Get
        Return _Basic
      End Get
      Set(value As String)
        _Basic = value
      End Set
    End Property

    Public Property MainUnit As String
      Get
        Return _MainUnit
      End Get
      Set(value As String)
        _MainUnit = value
      End Set
    End Property

    Public Property Quantity As Decimal
      Get
        Return _Quantity
      End Get
      Set(value As Decimal)
        _Quantity = value
      End Set
    End Property

    Public Property CleaningValue As Decimal
      Get
        Return _CleaningValue
      End Get
      Set(value As Decimal)
        _CleaningValue = value
      End Set
    End Property

    Public Property Repairing As Boolean
      Get
        Return _Repairing
      End Get
      Set(value As Boolean)
        _Repairing = value
      End Set
    End Property

    ''' <summary>
    ''' A carpet counts as repair-only only when it has no basics but is being repaired. HasBasics
    ''' False with Repairing True gives True, and HasBasics True gives False whatever Repairing is.
    ''' </summary>
    Public ReadOnly Property RepairOnly As Boolean
      Get
        Return Not HasBasics AndAlso Repairing
      End Get
    End Property

    Public Property Repairs As String
      Get
        Return _Repairs
      End Get
      Set(value As String)
        _Repairs = value
      End Set
    End Property

    Public Property Status As CarpetStates
      Get
        Return _Status
      End Get
      Set(value As CarpetStates)
        _Status = value
      End Set
    End Property

    ''' <summary>
    ''' The gross, net and discount values are stored separately, and nothing here works one out
    ''' from the others.
    ''' </summary>
    Public Property GrossValue As Decimal
      Get
        Return _GrossValue
      End Get
      Set(value As Decimal)
        _GrossValue = value
      End Set
    End Property

    Public Property NetValue As Decimal
      Get
        Return _netValue
      End Get
      Set(value As Decimal)
        _netValue = value
      End Set
    End Property

    Public Property Discount As Decimal
      Get
        Return _discount
      End Get
      Set(value As Decimal)
        _discount = value
      End Set
    End Property
  End Class
End Class
