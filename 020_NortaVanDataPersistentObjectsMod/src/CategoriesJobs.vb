' Defines two XPO persistent classes mapped to the Categories and Cities tables, both derived from
' Auxiliary and created through an XPO Session. Every property follows one pattern: a private
' backing field read by the getter and written through SetPropertyValue, which stores the value
' and raises the change notification XPO uses to know the object must be saved. Attributes carry
' the schema rules, such as column defaults, text column sizes, a reference with no foreign key
' constraint, and oColumnRole role tags. City adds one computed Location value that exists both as
' a database-side alias for queries and as an in-memory getter.
Imports System.Xml.Serialization
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<XmlRoot("Categorie")>
<oTableCategorie(TableCategorie.Categories)>
<Persistent("Categories")>
Public Class Categorie
    Inherits Auxiliary

    ''' <summary>
    ''' Backing fields for the persisted properties; assign them only through the property setters,
    ''' because writing a field directly bypasses SetPropertyValue and the change is not tracked for
    ''' saving.
    ''' </summary>
    Private fMAX_HEIGTH As Decimal
    Private fMIN_HEIGTH As Decimal
    Private fMIN_WIDTH As Decimal
    Private fMAX_WIDTH As Decimal
    Private fMIN_QNT As Decimal
    Private fALTERNATIVES As String
    Private fAllwaysUrgent As Boolean
    Private fCategoryType As CategoryTypes
    Private fDefaultServices As String
    Private fCollaborator As Collaborator
    Private fUpdatePriority As UpdatePriority
    Private fAllowedServices As String
    Private fPreInvoiced As Boolean
    Private fAllowedQualities As String
    Private fAllowedSizes As String
    Private fPricePerSize As Boolean
    Private fShowInPopup As Boolean
    Private fPendingIssues As Boolean
    Private fMainServiceUnit As Units
    Private fUpload As Boolean
    Private fReadyOn As ReadyFlags
    Private fCalcOrderDiscount As Boolean
    Private fItem As Item
    Private fUseCodeExt As Boolean
    Private fPrintPackingLabel As Boolean
    Private fPLC_CODE As Short
    Private fPLC_CODE_2 As Short
    Private fPLC_CODE_TXT As String

    ''' <summary>
    ''' Nothing here checks that MIN_HEIGTH is at most MAX_HEIGTH, or that MIN_WIDTH is at most
    ''' MAX_WIDTH, so the setters accept any pair of Decimals.
    ''' </summary>
    <oColumnRole(FieldRole.AuxiliaryMore1)>
    Public Property MAX_HEIGTH As Decimal
        Get
            Return fMAX_HEIGTH
        End Get
        Set(ByVal value As Decimal)
            ' SetPropertyValue takes the field ByRef, writes the new value into it and raises
            ' change notification when the value differs; the string must match the property name
            ' so the change is attributed to the right member.
            SetPropertyValue("MAX_HEIGTH", fMAX_HEIGTH, value)
        End Set
    End Property

    ' The category and its sizes as the mobile application knows them (CheckForDefaults seeds them).
    Private fMobileID As UltraCategories
    Public Property MobileID As UltraCategories
        Get
            Return fMobileID
        End Get
        Set(value As UltraCategories)
            SetPropertyValue("MobileID", fMobileID, value)
        End Set
    End Property

    ''' <summary>
    ''' With no Size attribute this string gets XPO's default column length, unlike the unlimited
    ''' list columns further down.
    ''' </summary>
    Private fMobileSizes As String
    Public Property MobileSizes As String
        Get
            Return fMobileSizes
        End Get
        Set(value As String)
            SetPropertyValue("MobileSizes", fMobileSizes, value)
        End Set
    End Property

    <oColumnRole(FieldRole.AuxiliaryMore1)>
    Public Property MIN_HEIGTH As Decimal
        Get
            Return fMIN_HEIGTH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MIN_HEIGTH", fMIN_HEIGTH, value)
        End Set
    End Property

    <oColumnRole(FieldRole.AuxiliaryMore1)>
    Public Property MIN_WIDTH As Decimal
        Get
            Return fMIN_WIDTH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MIN_WIDTH", fMIN_WIDTH, value)
        End Set
    End Property

    <oColumnRole(FieldRole.AuxiliaryMore1)>
    Public Property MAX_WIDTH As Decimal
        Get
            Return fMAX_WIDTH
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MAX_WIDTH", fMAX_WIDTH, value)
        End Set
    End Property

    <oColumnRole(FieldRole.AuxiliaryMore1)>
    Public Property MIN_QNT As Decimal
        Get
            Return fMIN_QNT
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("MIN_QNT", fMIN_QNT, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored as one unlimited-length text column rather than a relation, tagged as an OID list
    ''' that points back at Categorie by OID and DESCRIPTION; since it is plain text, the database
    ''' enforces no link to existing categories.
    ''' </summary>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <Size(SizeAttribute.Unlimited)>
    <oColumnRole(FieldRole.OIDList, "NortaVan.Data.PersistentObjects.Model.Categorie", "OID", "DESCRIPTION")>
    Public Property ALTERNATIVES As String
        Get
            Return fALTERNATIVES
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ALTERNATIVES", fALTERNATIVES, value)
        End Set
    End Property

    Public Property AllwaysUrgent As Boolean
        Get
            Return fAllwaysUrgent
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("AllwaysUrgent", fAllwaysUrgent, value)
        End Set
    End Property

    Public Property CategoryType As CategoryTypes
        Get
            Return fCategoryType
        End Get
        Set(ByVal value As CategoryTypes)
            SetPropertyValue("CategoryType", fCategoryType, value)
        End Set
    End Property

    ''' <summary>
    ''' Same text-list layout as ALTERNATIVES but aimed at Service; AllowedServices below carries
    ''' identical attributes, so the two lists are independent strings and nothing requires the
    ''' default services to appear among the allowed ones.
    ''' </summary>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <Size(SizeAttribute.Unlimited)>
    <oColumnRole(FieldRole.OIDList, "NortaVan.Data.PersistentObjects.Model.Service", "OID", "DESCRIPTION")>
    Public Property DefaultServices As String
        Get
            Return fDefaultServices
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DefaultServices", fDefaultServices, value)
        End Set
    End Property

    Public Property Collaborator As Collaborator
        Get
            Return fCollaborator
        End Get
        Set(ByVal value As Collaborator)
            SetPropertyValue("Collaborator", fCollaborator, value)
        End Set
    End Property

    ''' <summary>
    ''' ColumnDefaultValue only sets the database column default, used for rows inserted without
    ''' this column or when the column is added to existing rows; an object created in code still
    ''' starts at the enum's zero value, because neither the field nor this class's
    ''' AfterConstruction assigns it.
    ''' </summary>
    <ColumnDefaultValue(-1)>
    Public Property UpdatePriority As UpdatePriority
        Get
            Return fUpdatePriority
        End Get
        Set(ByVal value As UpdatePriority)
            SetPropertyValue("UpdatePriority", fUpdatePriority, value)
        End Set
    End Property

    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <Size(SizeAttribute.Unlimited)>
    <oColumnRole(FieldRole.OIDList, "NortaVan.Data.PersistentObjects.Model.Service", "OID", "DESCRIPTION")>
    Public Property AllowedServices As String
        Get
            Return fAllowedServices
        End Get
        Set(ByVal value As String)
            SetPropertyValue("AllowedServices", fAllowedServices, value)
        End Set
    End Property

    Public Property PreInvoiced As Boolean
        Get
            Return fPreInvoiced
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PreInvoiced", fPreInvoiced, value)
        End Set
    End Property

    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <Size(SizeAttribute.Unlimited)>
    <oColumnRole(FieldRole.OIDList, "NortaVan.Data.PersistentObjects.Model.Quality", "OID", "DESCRIPTION")>
    Public Property AllowedQualities As String
        Get
            Return fAllowedQualities
        End Get
        Set(ByVal value As String)
            SetPropertyValue("AllowedQualities", fAllowedQualities, value)
        End Set
    End Property

    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    <Size(SizeAttribute.Unlimited)>
    <oColumnRole(FieldRole.OIDList, "NortaVan.Data.PersistentObjects.Model.Size", "OID", "DESCRIPTION")>
    Public Property AllowedSizes As String
        Get
            Return fAllowedSizes
        End Get
        Set(ByVal value As String)
            SetPropertyValue("AllowedSizes", fAllowedSizes, value)
        End Set
    End Property

    <ColumnDefaultValue(False)>
    Public Property PricePerSize As Boolean
        Get
            Return fPricePerSize
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PricePerSize", fPricePerSize, value)
        End Set
    End Property

    ''' <summary>
    ''' As with UpdatePriority, the True default lives only in the column; a Categorie constructed
    ''' in code starts with ShowInPopup False until it is set.
    ''' </summary>
    <ColumnDefaultValue(True)>
    Public Property ShowInPopup As Boolean
        Get
            Return fShowInPopup
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ShowInPopup", fShowInPopup, value)
        End Set
    End Property

    <ColumnDefaultValue(True)>
    Public Property PendingIssues As Boolean
        Get
            Return fPendingIssues
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PendingIssues", fPendingIssues, value)
        End Set
    End Property

    <ColumnDefaultValue(0)>
    Public Property MainServiceUnit As Units
        Get
            Return fMainServiceUnit
        End Get
        Set(ByVal value As Units)
            SetPropertyValue("MainServiceUnit", fMainServiceUnit, value)
        End Set
    End Property

    <ColumnDefaultValue(True)>
    Public Property Upload As Boolean
        Get
            Return fUpload
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Upload", fUpload, value)
        End Set
    End Property

    <ColumnDefaultValue(0)>
    Public Property ReadyOn As ReadyFlags
        Get
            Return fReadyOn
        End Get
        Set(ByVal value As ReadyFlags)
            SetPropertyValue("ReadyOn", fReadyOn, value)
        End Set
    End Property

    <ColumnDefaultValue(True)>
    Public Property CalcOrderDiscount As Boolean
        Get
            Return fCalcOrderDiscount
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("CalcOrderDiscount", fCalcOrderDiscount, value)
        End Set
    End Property


    ''' <summary>
    ''' NoForeignKey stops XPO from creating a foreign key constraint for this reference column, so
    ''' the stored Item key is not checked by the database and deleting an Item is not blocked at
    ''' the database level by categories that point to it.
    ''' </summary>
    <NoForeignKey>
    <ColumnDefaultValue("00000000-0000-0000-0000-000000000000")>
    Public Property Item As Item
        Get
            Return fItem
        End Get
        Set(ByVal value As Item)
            SetPropertyValue("Item", fItem, value)
        End Set
    End Property

    <ColumnDefaultValue(False)>
    Public Property UseCodeExt As Boolean
        Get
            Return fUseCodeExt
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("UseCodeExt", fUseCodeExt, value)
        End Set
    End Property

    <ColumnDefaultValue(True)>
    Public Property PrintPackingLabel As Boolean
        Get
            Return fPrintPackingLabel
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PrintPackingLabel", fPrintPackingLabel, value)
        End Set
    End Property


    ''' <summary>
    ''' Short holds -32768 to 32767, so assigning a wider integer outside that range raises an
    ''' overflow during conversion.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property PLC_CODE As Short
        Get
            Return fPLC_CODE
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("PLC_CODE", fPLC_CODE, value)
        End Set
    End Property

    Public Property PLC_CODE_2 As Short
        Get
            Return fPLC_CODE_2
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("PLC_CODE_2", fPLC_CODE_2, value)
        End Set
    End Property

    ''' <summary>
    ''' The column is created with room for only 10 characters.
    ''' </summary>
    <Size(10)>
    Public Property PLC_CODE_TXT As String
        Get
            Return fPLC_CODE_TXT
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PLC_CODE_TXT", fPLC_CODE_TXT, value)
        End Set
    End Property


    ''' <summary>
    ''' XPO needs this Session constructor; the object belongs to that session, which loads and
    ''' saves it.
    ''' </summary>
    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' XPO calls this only for newly created objects, not for ones loaded from the database; this
    ''' override adds nothing to the base call, so new categories start with .NET field defaults
    ''' plus whatever the base class sets.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub


End Class

<oTableCategorie(TableCategorie.Cities)>
<Persistent("Cities")>
Public Class City
    Inherits Auxiliary

    ''' <summary>
    ''' Coordinates are kept as text rather than numbers, so Lat and Lon keep exactly the format
    ''' they were written in.
    ''' </summary>
    Private fFoundAs As String
    Private fLat As String
    Private fLon As String
    Private fCountry As Countries

    Public Property FoundAs As String
        Get
            Return fFoundAs
        End Get
        Set(ByVal value As String)
            SetPropertyValue("FoundAs", fFoundAs, value)
        End Set
    End Property

    <oColumnRole(FieldRole.GoogleMapLatitude)>
    Public Property Lat As String
        Get
            Return fLat
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Lat", fLat, value)
        End Set
    End Property

    <oColumnRole(FieldRole.[GoogleMapLongitude])>
    Public Property Lon As String
        Get
            Return fLon
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Lon", fLon, value)
        End Set
    End Property

    <ColumnDefaultValue(0)>
    Public Property Country As Countries
        Get
            Return fCountry
        End Get
        Set(ByVal value As Countries)
            SetPropertyValue("Country", fCountry, value)
        End Set
    End Property

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' The PersistentAlias lets XPO evaluate Location in the database for filtering and sorting by
    ''' concatenating the two columns, while the getter builds the same text in memory, so the two
    ''' must stay in step; for Lat "40.6" and Lon "22.9" both give "40.6,22.9".
    ''' </summary>
    <PersistentAlias("Concat([Lat], ',',[Lon])")>
    <oColumnRole(FieldRole.MapLocation)>
    Public ReadOnly Property Location As String
        Get
            ' String.Format renders Nothing as an empty string, so a missing Lat with Lon "22.9"
            ' yields ",22.9" rather than failing.
            Return String.Format("{0},{1}", Lat, Lon)
        End Get
    End Property
End Class
