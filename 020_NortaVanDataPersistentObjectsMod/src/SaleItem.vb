' Stores one line of a sale as an XPO persistent object in the SaleItems table: the item sold, its
' unit, quantity, pricing and discount amounts, plus flags and values for statistics and licenses.
' Each property keeps its data in a private backing field. Writes go through SetPropertyValue, so
' XPO records the change and raises change notifications before the object is saved. The only
' computed member is UnitTxt, a display label derived from Unit that is not stored.
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports NortaVan.Core.General


''' <summary>
''' The Persistent attribute maps the class to the SaleItems table. Every row gets a Guid key from
''' GuidBase.
''' </summary>
<Persistent("SaleItems")>
Public Class SaleItem
    Inherits GuidBase
    Private fSale As Sale
    ''' <summary>
    ''' This is the item-side end of the SaleItemReferencesSale association. The Sale class must
    ''' declare a collection with the same association name for XPO to pair them.
    ''' </summary>
    <Association("SaleItemReferencesSale")>
    <NoForeignKey>
    Public Property Sale As Sale
        Get
            Return fSale
        End Get
        Set(value As Sale)
            ' Assigning the reference through SetPropertyValue lets XPO keep the associated
            ' collection on the Sale side in step.
            SetPropertyValue(Of Sale)(NameOf(Sale), fSale, value)
        End Set
    End Property

    Private fItem As Item
    Public Property Item As Item
        Get
            Return fItem
        End Get
        Set(value As Item)
            SetPropertyValue(Of Item)(NameOf(Item), fItem, value)
        End Set
    End Property
    Private fUnit As Units
    Public Property Unit As Units
        Get
            Return fUnit
        End Get
        Set(value As Units)
            SetPropertyValue(Of Units)(NameOf(Unit), fUnit, value)
        End Set
    End Property

    Private fQuantity As Decimal
    ''' <summary>
    ''' Quantity is a Decimal, so fractional amounts are allowed. Its column defaults to 0.
    ''' </summary>
    <oColumnRole(FieldRole.CalculatedValue)>
    <ColumnDefaultValue(0)>
    Public Property Quantity As Decimal
        Get
            Return fQuantity
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Quantity), fQuantity, value)
        End Set
    End Property

    Private fPrice As Decimal
    <oColumnRole(FieldRole.Money)>
    Public Property Price As Decimal
        Get
            Return fPrice
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Price), fPrice, value)
        End Set
    End Property

    Private fGrossValue As Decimal
    <oColumnRole(FieldRole.Money)>
    Public Property GrossValue As Decimal
        Get
            Return fGrossValue
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(GrossValue), fGrossValue, value)
        End Set
    End Property
    Private fDiscountRate As Decimal
    <oColumnRole(FieldRole.Percent)>
    Public Property DiscountRate As Decimal
        Get
            Return fDiscountRate
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(DiscountRate), fDiscountRate, value)
        End Set
    End Property

    Private fDiscount As Decimal
    <oColumnRole(FieldRole.Money)>
    Public Property Discount As Decimal
        Get
            Return fDiscount
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Discount), fDiscount, value)
        End Set
    End Property

    Private fNetValue As Decimal
    <oColumnRole(FieldRole.Money)>
    Public Property NetValue As Decimal
        Get
            Return fNetValue
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(NetValue), fNetValue, value)
        End Set
    End Property
    Private fRemarks As String
    <oColumnRole(FieldRole.Description)>
    <Size(-1)>
    Public Property Remarks As String
        Get
            Return fRemarks
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Remarks), fRemarks, value)
        End Set
    End Property
    Private fLicenses As Short
    <ColumnDefaultValue(0)>
    Public Property Licenses As Short
        Get
            Return fLicenses
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)(NameOf(Licenses), fLicenses, value)
        End Set
    End Property
    Private fvatExemptionCategory As MyData.vatExemptionCategory
    <ColumnDefaultValue(0)>
    Public Property vatExemptionCategory As MyData.vatExemptionCategory
        Get
            Return fvatExemptionCategory
        End Get
        Set(value As MyData.vatExemptionCategory)
            SetPropertyValue(Of MyData.vatExemptionCategory)(NameOf(vatExemptionCategory), fvatExemptionCategory, value)
        End Set
    End Property
    Private fYear As Short
    <ColumnDefaultValue(0)>
    <oColumnRole(FieldRole.YEAR)>
    Public Property Year As Short
        Get
            Return fYear
        End Get
        Set(value As Short)
            SetPropertyValue(Of Short)(NameOf(Year), fYear, value)
        End Set
    End Property
    Private fCountedInStats As Boolean
    ''' <summary>
    ''' Lines count toward statistics by default, while CountedInLicenses below defaults to False. A
    ''' new row is included in stats but not in license counts unless set otherwise.
    ''' </summary>
    <ColumnDefaultValue(True)>
    Public Property CountedInStats As Boolean
        Get
            Return fCountedInStats
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(CountedInStats), fCountedInStats, value)
        End Set
    End Property
    Private fValueInStats As Decimal
    <ColumnDefaultValue(0)>
    Public Property ValueInStats As Decimal
        Get
            Return fValueInStats
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ValueInStats), fValueInStats, value)
        End Set
    End Property

    Private fCountedInLicenses As Boolean
    <ColumnDefaultValue(False)>
    Public Property CountedInLicenses As Boolean
        Get
            Return fCountedInLicenses
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(CountedInLicenses), fCountedInLicenses, value)
        End Set
    End Property

    Private fFinalOwner As Customer
    ''' <summary>
    ''' Like Sale, this customer reference has no database foreign key.
    ''' </summary>
    <NoForeignKey>
    Public Property FinalOwner As Customer
        Get
            Return fFinalOwner
        End Get
        Set(value As Customer)
            SetPropertyValue(Of Customer)(NameOf(FinalOwner), fFinalOwner, value)
        End Set
    End Property
    Public Sub New()
        ' Binds the object to XPO's global default session. Use the session overload when the
        ' object must belong to a specific unit of work.
        MyBase.New(DevExpress.Xpo.Session.DefaultSession)
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' AfterConstruction runs only for newly created objects, not for ones loaded from the
    ''' database. Initial values set here would not overwrite stored data.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' Place here your initialization code.
    End Sub
    ''' <summary>
    ''' Not stored: the label is rebuilt from Unit on every read, so it always matches the current
    ''' Unit value.
    ''' </summary>
    <NonPersistent> Public ReadOnly Property UnitTxt As String
        Get
            Select Case Unit
                Case Units.NONE
                    Return "---"
                Case Units.Meter
                    Return "Μέτρο"
                ' Units.Τετραγωνικό and Units.SquareMeter are separate enum members and get
                ' different labels ("τ.μ" and "m²").
                Case Units.Τετραγωνικό
                    Return "τ.μ"
                Case Units.SquareMeter
                    Return "m²"
                Case Units.Kilogram
                    Return "Κιλό"
                Case Units.Piece
                    Return "Τμχ"
                Case Units.Liter
                    Return "Λίτρο"
                Case Units.CubicMeter
                    Return "m³"
                Case Units.Year
                    Return "Ετος"
                Case Units.Month
                    Return "Μήνας"
                Case Units.Day
                    Return "Ημέρα"
                ' This branch catches any Units value not listed, such as an integer cast to Units
                ' that has no named member. It returns "!!!" so the gap shows up in the UI rather
                ' than raising an error.
                Case Else
                    Return "!!!"
            End Select
        End Get
    End Property

End Class
