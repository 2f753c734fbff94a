' Describes a branch stored in Branches, adding to the lookup base its company, address and phone
' data, coordinates, messaging sender names, fiscal printers, default series, price list and a
' logo. Lat and Lon are kept as strings and joined into Location, both in the database through an
' alias and in memory by the getter. City, DefaultSerie and Pricelist carry NoForeignKey, so the
' database puts no constraint on them. Other references, such as Company and Collaborator, get
' XPO's normal foreign keys.
Imports System.Drawing
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports NortaVan.Core.General

''' <summary>
''' The inherited CODE, DESCRIPTION, COLOR, ICON, ENABLED and SORT columns live in this same
''' Branches table because Auxiliary has no table of its own.
''' </summary>
<Persistent("Branches"), oTableCategorie(TableCategorie.Branches), oEntryMethod(EntryMethod.Tab)>
Public Class Branch
    Inherits Auxiliary

#Region "Constructors"
    Public Sub New(session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' This runs only for new branches, not loaded ones, so defaults such as coordinates would need
    ''' to be set here to appear on objects created in code.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
#End Region

#Region "Company"
    ''' <summary>
    ''' A normal reference: XPO stores the company key in this row and creates a foreign key
    ''' constraint for it.
    ''' </summary>
    Private fCompany As Company
    Public Property Company As Company
        Get
            Return fCompany
        End Get
        Set(value As Company)
            SetPropertyValue(NameOf(Company), fCompany, value)
        End Set
    End Property
#End Region

#Region "Title"
    Private fTitle As String
    Public Property Title As String
        Get
            Return fTitle
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Title), fTitle, value)
        End Set
    End Property
#End Region

#Region "Πόλη"
    Private fCity As City
    ''' <summary>
    ''' The key column is kept, but no constraint is created, so the database does not stop this row
    ''' from pointing at a city that no longer exists.
    ''' </summary>
    <NoForeignKey>
    Public Property City As City
        Get
            Return fCity
        End Get
        Set(value As City)
            SetPropertyValue(NameOf(City), fCity, value)
        End Set
    End Property
#End Region

#Region "Διεύθυνση"
    Private fAddress As String
    <oColumnRole(FieldRole.Adresses)>
    Public Property Address As String
        Get
            Return fAddress
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Address), fAddress, value)
        End Set
    End Property
#End Region

#Region "Area code"
    Private fAreaCode As String
    <oColumnRole(FieldRole.AreaCode)>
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
    Private fLat As String
    ''' <summary>
    ''' The numeric default applies in the schema to this string column. A Branch built in code has
    ''' Lat = Nothing until it is set, which the Location getter then renders as empty text.
    ''' </summary>
    <ColumnDefaultValue(39.074208), oColumnRole(FieldRole.None)>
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
    ''' <summary>
    ''' Same pattern as Lat: the default exists only at the database level, and the value is stored
    ''' as text.
    ''' </summary>
    <ColumnDefaultValue(21.824312), oColumnRole(FieldRole.None)>
    Public Property Lon As String
        Get
            Return fLon
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Lon), fLon, value)
        End Set
    End Property
#End Region

#Region "FoundAs"
    Private fFoundAs As String
    Public Property FoundAs As String
        Get
            Return fFoundAs
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(FoundAs), fFoundAs, value)
        End Set
    End Property
#End Region

#Region "Phone"
    Private fPhone As String
    <oColumnRole(FieldRole.Phone)>
    Public Property Phone As String
        Get
            Return fPhone
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Phone), fPhone, value)
        End Set
    End Property
#End Region

#Region "Fax"
    Private fFax As String
    ''' <summary>
    ''' Fax shares the Phone role with Phone, Phone2, Phone3 and Phone4, so all five are tagged the
    ''' same way.
    ''' </summary>
    <oColumnRole(FieldRole.Phone)>
    Public Property Fax As String
        Get
            Return fFax
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Fax), fFax, value)
        End Set
    End Property
#End Region

#Region "Collaborator"
    Private fCollaborator As Collaborator
    Public Property Collaborator As Collaborator
        Get
            Return fCollaborator
        End Get
        Set(value As Collaborator)
            SetPropertyValue(NameOf(Collaborator), fCollaborator, value)
        End Set
    End Property
#End Region

#Region "TaxStatus"
    Private fTaxStatus As TaxStatuses
    Public Property TaxStatus As TaxStatuses
        Get
            Return fTaxStatus
        End Get
        Set(value As TaxStatuses)
            SetPropertyValue(NameOf(TaxStatus), fTaxStatus, value)
        End Set
    End Property
#End Region

#Region "SmsSender"
    Private fSmsSender As String
    Public Property SmsSender As String
        Get
            Return fSmsSender
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(SmsSender), fSmsSender, value)
        End Set
    End Property
#End Region

#Region "ViberSender"
    Private fViberSender As String
    Public Property ViberSender As String
        Get
            Return fViberSender
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ViberSender), fViberSender, value)
        End Set
    End Property
#End Region

#Region "Phone2"
    Private fPhone2 As String
    <oColumnRole(FieldRole.Phone)>
    Public Property Phone2 As String
        Get
            Return fPhone2
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Phone2), fPhone2, value)
        End Set
    End Property
#End Region

#Region "Phone3"
    Private fPhone3 As String
    <oColumnRole(FieldRole.Phone)>
    Public Property Phone3 As String
        Get
            Return fPhone3
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Phone3), fPhone3, value)
        End Set
    End Property
#End Region

#Region "Phone4"
    Private fPhone4 As String
    <oColumnRole(FieldRole.Phone)>
    Public Property Phone4 As String
        Get
            Return fPhone4
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Phone4), fPhone4, value)
        End Set
    End Property
#End Region

#Region "UseSpecificForm"
    Private fUseSpecificForm As Boolean
    Public Property UseSpecificForm As Boolean
        Get
            Return fUseSpecificForm
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(UseSpecificForm), fUseSpecificForm, value)
        End Set
    End Property
#End Region

#Region "DefaultSerie"
    Private fDefaultSerie As DocumentSerie
    <NoForeignKey>
    Public Property DefaultSerie As DocumentSerie
        Get
            Return fDefaultSerie
        End Get
        Set(value As DocumentSerie)
            SetPropertyValue(NameOf(DefaultSerie), fDefaultSerie, value)
        End Set
    End Property
#End Region

#Region "MyData Branch Code"
    Private fMyDataCode As Short
    ''' <summary>
    ''' The schema default of 0 matches the default of a .NET Short, so new objects and rows
    ''' inserted without this column agree.
    ''' </summary>
    <ColumnDefaultValue(0)>
    Public Property MyDataCode As Short
        Get
            Return fMyDataCode
        End Get
        Set(value As Short)
            SetPropertyValue(NameOf(MyDataCode), fMyDataCode, value)
        End Set
    End Property
#End Region

#Region "FiscalPrinter"
    ''' <summary>
    ''' FiscalPrinter and BackupFiscalPrinter are separate reference columns; either may be Nothing,
    ''' and they may point to the same printer.
    ''' </summary>
    Private fFiscalPrinter As FiscalPrinter
    Public Property FiscalPrinter As FiscalPrinter
        Get
            Return fFiscalPrinter
        End Get
        Set(value As FiscalPrinter)
            SetPropertyValue(NameOf(FiscalPrinter), fFiscalPrinter, value)
        End Set
    End Property
#End Region

#Region "BackupFiscalPrinter"
    Private fBackupFiscalPrinter As FiscalPrinter
    Public Property BackupFiscalPrinter As FiscalPrinter
        Get
            Return fBackupFiscalPrinter
        End Get
        Set(value As FiscalPrinter)
            SetPropertyValue(NameOf(BackupFiscalPrinter), fBackupFiscalPrinter, value)
        End Set
    End Property
#End Region

#Region "LogoWCD"
    Private fLogoWCD As Image
    ''' <summary>
    ''' Uses the same ImageValueConverter as ICON, so the logo is stored as bytes and rebuilt as an
    ''' Image on load.
    ''' </summary>
    <ValueConverter(GetType(ImageValueConverter)), oColumnRole(FieldRole.Logo), MemberDesignTimeVisibility(True)>
    Public Property LogoWCD As Image
        Get
            Return fLogoWCD
        End Get
        Set(value As Image)
            SetPropertyValue(NameOf(LogoWCD), fLogoWCD, value)
        End Set
    End Property
#End Region

#Region "Pricelist"
    Private fPricelist As Pricelist
    ''' <summary>
    ''' As with City, no foreign key is created, so integrity of this key is left to the
    ''' application.
    ''' </summary>
    <NoForeignKey()>
    Public Property Pricelist As Pricelist
        Get
            Return fPricelist
        End Get
        Set(value As Pricelist)
            SetPropertyValue(NameOf(Pricelist), fPricelist, value)
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The alias lets queries filter and sort on the joined text in the database, while the getter
    ''' builds it with string interpolation instead of EvaluateAlias; both forms must be changed
    ''' together. For example, Lat "39.074208" and Lon "21.824312" give "39.074208,21.824312". A
    ''' Nothing Lat gives ",21.824312" in memory.
    ''' </summary>
    <PersistentAlias("Concat([Lat], ',', [Lon])"), oColumnRole(FieldRole.Location)>
    Public ReadOnly Property Location As String
        Get
            Return $"{Lat},{Lon}"
        End Get
    End Property

End Class
