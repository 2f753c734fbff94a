' Stores one price row in the Prices table: for a pricelist and year, the value charged for a
' combination of categorie, quality, size, service, unit and currency, with a quantity, a keeping
' unit and value, a minimum charge and a VAT flag. A unique index makes those eight fields the
' row's key. Pricelist, Categorie, Quality, Size and Service are stored without database foreign
' keys. Every property writes through SetPropertyValue so XPO tracks changes.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

' debit categorie = one Debit related to a Credit, sat a specific Year/Cat/Service etc.
<Persistent("Prices")> <oTableCategorie(TableCategorie.Prices)> <oEntryMethod(EntryMethod.Manual)> Public Class Price
    Inherits BaseObjects.Model.GuidBase

    Private fPricelist As Pricelist
    Private fYear As Short
    Private fCategorie As Categorie
    Private fQuality As Quality
    Private fSize As Size
    Private fService As Service
    Private fUnit As Units
    Private fCurrency As Currencies
    Private fQuantity As Decimal
    Private fValue As Decimal
    Private fKeepingUnit As Units
    Private fKeepingValue As Decimal
    Private fMinCharge As Decimal
    Private fIncludeVat As Boolean

    ''' <summary>
    ''' Price_Key spans Pricelist plus Year, Categorie, Service, Unit, Currency, Quality and Size
    ''' and is Unique. Two prices that differ only in Currency are allowed, but a second row with
    ''' all eight equal is rejected by the database on commit. Quantity, Value, KeepingUnit,
    ''' KeepingValue, MinCharge and IncludeVat are not part of the key.
    ''' </summary>
    <Indexed("Year;Categorie;Service;Unit;Currency;Quality;Size", Name:="Price_Key", Unique:=True)> <NoForeignKey> Public Property Pricelist As Pricelist
        Get
            Return fPricelist
        End Get
        Set(value As Pricelist)
            SetPropertyValue(Of Pricelist)("Pricelist", fPricelist, value)
        End Set
    End Property
    ''' <summary>
    ''' Year is a Short, so values above 32767 cannot be stored.
    ''' </summary>
    <oColumnRole(FieldRole.pYear)> Public Property Year As Short
        Get
            Return fYear
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)("Year", fYear, value)
        End Set
    End Property
    <NoForeignKey> Public Property Categorie As Categorie
        Get
            Return fCategorie
        End Get
        Set(value As Categorie)
            SetPropertyValue(Of Categorie)("Categorie", fCategorie, value)
        End Set
    End Property
    <NoForeignKey> Public Property Quality As Quality
        Get
            Return fQuality
        End Get
        Set(value As Quality)
            SetPropertyValue(Of Quality)("Quality", fQuality, value)
        End Set
    End Property
    <NoForeignKey> Public Property Size As Size
        Get
            Return fSize
        End Get
        Set(value As Size)
            SetPropertyValue(Of Size)("Size", fSize, value)
        End Set
    End Property
    <NoForeignKey> Public Property Service As Service
        Get
            Return fService
        End Get
        Set(value As Service)
            SetPropertyValue(Of Service)("Service", fService, value)
        End Set
    End Property
    Public Property Unit As Units
        Get
            Return fUnit
        End Get
        Set(value As Units)
            SetPropertyValue(Of Units)("Unit", fUnit, value)
        End Set
    End Property
    Public Property Currency As Currencies
        Get
            Return fCurrency
        End Get
        Set(value As Currencies)
            SetPropertyValue(Of Currencies)("Currency", fCurrency, value)
        End Set
    End Property
    <oColumnRole(FieldRole.vQuantity)>
    Public Property Quantity As Decimal
        Get
            Return fQuantity
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Quantity", fQuantity, value)
        End Set
    End Property
    ''' <summary>
    ''' VB names are case-insensitive, so inside this setter value means the parameter and not the
    ''' property; the field is named fValue to keep the two apart.
    ''' </summary>
    <oColumnRole(FieldRole.vPrice)> Public Property Value As Decimal
        Get
            Return fValue
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Value", fValue, value)
        End Set
    End Property
    ''' <summary>
    ''' Rows that existed when the KeepingUnit or MinCharge column was added receive 0.
    ''' </summary>
    <ColumnDefaultValue(0)> Public Property KeepingUnit As Units
        Get
            Return fKeepingUnit
        End Get
        Set(value As Units)
            SetPropertyValue(Of Units)("KeepingUnit", fKeepingUnit, value)
        End Set
    End Property
    <oColumnRole(FieldRole.vPrice)> Public Property KeepingValue As Decimal
        Get
            Return fKeepingValue
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("KeepingValue", fKeepingValue, value)
        End Set
    End Property
    <ColumnDefaultValue(0)> <oColumnRole(FieldRole.vPrice)> Public Property MinCharge As Decimal
        Get
            Return fMinCharge
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("MinCharge", fMinCharge, value)
        End Set
    End Property
    ''' <summary>
    ''' Rows that existed when this column was added read False.
    ''' </summary>
    <ColumnDefaultValue(False)> Public Property IncludeVat As Boolean
        Get
            Return fIncludeVat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("IncludeVat", fIncludeVat, value)
        End Set
    End Property

    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

End Class
