' Persists a further address of a customer in the Addresses table, with a name, a branch number, a
' region and floor, an area code, text coordinates and a matched form of the address. The
' references to Customer, Region and Floor are plain XPO references without associations, so none
' of those classes gets a collection of addresses from here. DotLat and DotLon give the
' coordinates in dot-decimal form, both in memory and in database queries.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

''' <summary>
''' A further address of a customer (delivery address of receipts, deliveries and appointments); the row with the empty key stands for the customer's own address.
''' </summary>
<Persistent("Addresses")>
Public Class Address
    Inherits GuidBase

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

#Region "Customer"
    Private fCustomer As Customer
    ''' <summary>
    ''' NoForeignKey keeps the database from enforcing that the customer row exists. With no
    ''' Association, the reference is one-way.
    ''' </summary>
    <NoForeignKey>
    Public Property Customer As Customer
        Get
            Return fCustomer
        End Get
        Set(value As Customer)
            SetPropertyValue(NameOf(Customer), fCustomer, value)
        End Set
    End Property
#End Region

#Region "DESCRIPTION"
    Private fDESCRIPTION As String
    <Size(300), oColumnRole(FieldRole.FullDescription)>
    Public Property DESCRIPTION As String
        Get
            Return fDESCRIPTION
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(DESCRIPTION), fDESCRIPTION, value)
        End Set
    End Property
#End Region

#Region "Branch"
    ''' <summary>
    ''' Stored as entered. A new address also gets zero, since the field is an Integer with no
    ''' default set.
    ''' </summary>
    Private fBranch As Integer
    ''' <summary>The number of the branch at this address, as myDATA knows it (0 for the main seat).</summary>
    Public Property Branch As Integer
        Get
            Return fBranch
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Branch), fBranch, value)
        End Set
    End Property
#End Region

#Region "Name"
    Private fName As String
    <Size(300)>
    Public Property Name As String
        Get
            Return fName
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Name), fName, value)
        End Set
    End Property
#End Region

#Region "Region"
    Private fRegion As Region
    <NoForeignKey>
    Public Property Region As Region
        Get
            Return fRegion
        End Get
        Set(value As Region)
            SetPropertyValue(NameOf(Region), fRegion, value)
        End Set
    End Property
#End Region

#Region "AreaCode"
    Private fAreaCode As String
    Public Property AreaCode As String
        Get
            Return fAreaCode
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(AreaCode), fAreaCode, value)
        End Set
    End Property
#End Region

#Region "Lat"
    ''' <summary>
    ''' Coordinates are kept as text, so they may use either a comma or a dot as the decimal
    ''' separator; DotLat and DotLon normalise that.
    ''' </summary>
    Private fLat As String
    Public Property Lat As String
        Get
            Return fLat
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Lat), fLat, value)
        End Set
    End Property
#End Region

#Region "Lon"
    Private fLon As String
    Public Property Lon As String
        Get
            Return fLon
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Lon), fLon, value)
        End Set
    End Property
#End Region

#Region "DotLat / DotLon"
    ''' <summary>Lat and Lon with dots for decimals, as the customer's own (a missing value gives "0").</summary>
    <PersistentAlias("Replace([Lat], ',', '.')")>
    Public ReadOnly Property DotLat As String
        Get
            ' In code, a missing Lat gives "0", and a present one has every comma turned into a
            ' dot, e.g. "37,98" gives "37.98". The PersistentAlias is what XPO uses when DotLat
            ' appears in a criterion or sort, and there a null Lat stays null instead of becoming
            ' "0".
            Return If(Lat Is Nothing, "0", Lat.Replace(",", "."))
        End Get
    End Property

    ''' <summary>
    ''' Same rule as DotLat, applied to Lon.
    ''' </summary>
    <PersistentAlias("Replace([Lon], ',', '.')")>
    Public ReadOnly Property DotLon As String
        Get
            Return If(Lon Is Nothing, "0", Lon.Replace(",", "."))
        End Get
    End Property
#End Region

#Region "FoundAs"
    Private fFoundAs As String
    ''' <summary>
    ''' Size(300) limits the column to 300 characters, like Name and DESCRIPTION.
    ''' </summary>
    <Size(300)>
    Public Property FoundAs As String
        Get
            Return fFoundAs
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(FoundAs), fFoundAs, value)
        End Set
    End Property
#End Region

#Region "Floor"
    Private fFloor As Floor
    <NoForeignKey>
    Public Property Floor As Floor
        Get
            Return fFloor
        End Get
        Set(value As Floor)
            SetPropertyValue(NameOf(Floor), fFloor, value)
        End Set
    End Property
#End Region

#Region "ENABLED"
    Private fENABLED As Boolean
    Public Property ENABLED As Boolean
        Get
            Return fENABLED
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(ENABLED), fENABLED, value)
        End Set
    End Property
#End Region

End Class
