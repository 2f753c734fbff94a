' Company holds one organization's settings record as an XPO persistent object: contact and
' identity data, map and routing settings, file paths, external service keys and passwords,
' messaging senders and document options. Every stored property uses the same pattern. A private
' backing field is read by the getter and written through SetPropertyValue, so the owning Session
' sees each change and writes it on the next commit. Location is computed from Lat and Lon. The
' two collections load CompanyBank and DefaultDoc rows that point back through named associations.
' ColumnDefaultValue attributes declare column defaults at the database level.
Imports System.Drawing
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Core.General.MyData

''' <summary>
''' Persistent("Companies") fixes the table name, so renaming the class leaves the stored table
''' unchanged.
''' </summary>
<oTableCategorie(TableCategorie.Root), oEntryMethod(EntryMethod.ReadOnly)>
<Persistent("Companies")>
Public Class Company
	Inherits Auxiliary
	''' <summary>
	''' The Session passed in owns the object: it loads, tracks and commits it. A Company therefore
	''' has to be used with the session that created or loaded it, not mixed with objects from
	''' another session.
	''' </summary>
	Sub New(session As Session)
		MyBase.New(session)
	End Sub
	''' <summary>
	''' XPO calls AfterConstruction only for newly created objects, not for objects loaded from the
	''' database. Initial values assigned here would not overwrite stored data. For now it only runs
	''' the base logic.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	''' <summary>
	''' The setter must go through SetPropertyValue, passing the exact property name "Title". That
	''' call raises the change notification the session relies on. Assigning the field directly
	''' would leave the new value out of the commit.
	''' </summary>
	Private fTitle As String
	Public Property Title As String
		Get
			Return fTitle
		End Get
		Set(value As String)
			SetPropertyValue("Title", fTitle, value)
		End Set
	End Property

	''' <summary>
	''' City has no NoForeignKey attribute, unlike Profession or TaxOffice, so XPO creates a
	''' database foreign key constraint for this reference column.
	''' </summary>
	Private fCity As City
	Public Property City As City
		Get
			Return fCity
		End Get
		Set(value As City)
			SetPropertyValue("City", fCity, value)
		End Set
	End Property

	Private fAddress As String
	<oColumnRole(FieldRole.Address)>
	Public Property Address As String
		Get
			Return fAddress
		End Get
		Set(value As String)
			SetPropertyValue("Address", fAddress, value)
		End Set
	End Property

	''' <summary>
	''' AreaCode is text, so a value such as "01234" keeps its leading zero.
	''' </summary>
	Private fAreaCode As String
	<oColumnRole(FieldRole.Zip)> Public Property AreaCode As String
		Get
			Return fAreaCode
		End Get
		Set(value As String)
			SetPropertyValue("AreaCode", fAreaCode, value)
		End Set
	End Property

	''' <summary>
	''' Lat and Lon are strings even though their column defaults are numbers. Any code that needs
	''' them as numbers must parse them.
	''' </summary>
	Private fLat As String
	<ColumnDefaultValue(39.074208)>
	<oColumnRole(FieldRole.Coordinate)>
	Public Property Lat As String
		Get
			Return fLat
		End Get
		Set(value As String)
			SetPropertyValue("Lat", fLat, value)
		End Set
	End Property

	Private fLon As String
	<ColumnDefaultValue(21.824312)>
	<oColumnRole(FieldRole.Coordinate)>
	Public Property Lon As String
		Get
			Return fLon
		End Get
		Set(value As String)
			SetPropertyValue("Lon", fLon, value)
		End Set
	End Property

	''' <summary>
	''' PersistentAlias lets queries, filters and sorting use Location in the database as
	''' Concat([Lat], ',', [Lon]). The getter builds the same text in memory: Lat "39.1" and Lon
	''' "21.8" give "39.1,21.8". With both unset, Nothing interpolates as empty and the result is
	''' ",". Trim leaves that unchanged because it only strips white space.
	''' </summary>
	<PersistentAlias("Concat([Lat], ',', [Lon])"), oColumnRole(FieldRole.Position)>
	Public ReadOnly Property Location As String
		Get
			Return $"{Lat},{Lon}".Trim()
		End Get
	End Property

	Private fFoundAs As String
	Public Property FoundAs As String
		Get
			Return fFoundAs
		End Get
		Set(value As String)
			SetPropertyValue("FoundAs", fFoundAs, value)
		End Set
	End Property

	''' <summary>
	''' NoForeignKey keeps the reference column but creates no database constraint. The database
	''' will not block deleting a Profession that is still referenced here, so the column can hold
	''' the key of a row that no longer exists.
	''' </summary>
	Private fProfession As Profession
	<NoForeignKey>
	Public Property Profession As Profession
		Get
			Return fProfession
		End Get
		Set(value As Profession)
			SetPropertyValue("Profession", fProfession, value)
		End Set
	End Property

	Private fVat As String
	<oColumnRole(FieldRole.Vat)> Public Property Vat As String
		Get
			Return fVat
		End Get
		Set(value As String)
			SetPropertyValue("Vat", fVat, value)
		End Set
	End Property

	''' <summary>
	''' Same NoForeignKey handling as Profession: no constraint ties this column to the TaxOffice
	''' table.
	''' </summary>
	Private fTaxOffice As TaxOffice
	<NoForeignKey> Public Property TaxOffice As TaxOffice
		Get
			Return fTaxOffice
		End Get
		Set(value As TaxOffice)
			SetPropertyValue("TaxOffice", fTaxOffice, value)
		End Set
	End Property

	Private fPhone As String
	<oColumnRole(FieldRole.Telephone)> Public Property Phone As String
		Get
			Return fPhone
		End Get
		Set(value As String)
			SetPropertyValue("Phone", fPhone, value)
		End Set
	End Property

	Private fFax As String
	<oColumnRole(FieldRole.Telephone)> Public Property Fax As String
		Get
			Return fFax
		End Get
		Set(value As String)
			SetPropertyValue("Fax", fFax, value)
		End Set
	End Property

	''' <summary>
	''' ProductionApiUri, WebSite and MainMail have no Size attribute. They get XPO's default string
	''' column size of 100 characters, so longer values do not fit.
	''' </summary>
	Private fProductionApiUri As String
	Public Property ProductionApiUri As String
		Get
			Return fProductionApiUri
		End Get
		Set(value As String)
			SetPropertyValue("ProductionApiUri", fProductionApiUri, value)
		End Set
	End Property

	Private fWebSite As String
	Public Property WebSite As String
		Get
			Return fWebSite
		End Get
		Set(value As String)
			SetPropertyValue("WebSite", fWebSite, value)
		End Set
	End Property

	Private fMainMail As String
	Public Property MainMail As String
		Get
			Return fMainMail
		End Get
		Set(value As String)
			SetPropertyValue("MainMail", fMainMail, value)
		End Set
	End Property

	''' <summary>
	''' Size(-1) maps the column to unlimited-length text instead of the 100-character default. The
	''' GIS_ path and key columns below that carry it can hold long values.
	''' </summary>
	Private fGIS_osrm As String
	<Size(-1), ColumnDefaultValue("http://osrm-host.example:5101")> Public Property GIS_osrm As String
		Get
			Return fGIS_osrm
		End Get
		Set(value As String)
			SetPropertyValue("GIS_osrm", fGIS_osrm, value)
		End Set
	End Property

	Private fGIS_Google_Api_Key_Geocoding As String
	<Size(-1), ColumnDefaultValue("YOUR_GOOGLE_GEOCODING_API_KEY"), oColumnRole(FieldRole.ApiKey)> Public Property GIS_Google_Api_Key_Geocoding As String
		Get
			Return fGIS_Google_Api_Key_Geocoding
		End Get
		Set(value As String)
			SetPropertyValue("GIS_Google_Api_Key_Geocoding", fGIS_Google_Api_Key_Geocoding, value)
		End Set
	End Property

	Private fGIS_Google_Api_Key As String
	<Size(-1), ColumnDefaultValue("YOUR_GOOGLE_API_KEY"), oColumnRole(FieldRole.ApiKey)> Public Property GIS_Google_Api_Key As String
		Get
			Return fGIS_Google_Api_Key
		End Get
		Set(value As String)
			SetPropertyValue("GIS_Google_Api_Key", fGIS_Google_Api_Key, value)
		End Set
	End Property

	Private fGIS_Bing_Api_Key As String
	<oColumnRole(FieldRole.ApiKey)> Public Property GIS_Bing_Api_Key As String
		Get
			Return fGIS_Bing_Api_Key
		End Get
		Set(value As String)
			SetPropertyValue("GIS_Bing_Api_Key", fGIS_Bing_Api_Key, value)
		End Set
	End Property

	Private fGIS_TileServerPath As String
	<Size(-1), ColumnDefaultValue("tiles-host.example:32774")> Public Property GIS_TileServerPath As String 'TileServerPath
		Get
			Return fGIS_TileServerPath
		End Get
		Set(value As String)
			SetPropertyValue("GIS_TileServerPath", fGIS_TileServerPath, value)
		End Set
	End Property

	''' <summary>
	''' Short maps to a 16-bit column, so the value must stay within -32768 to 32767.
	''' </summary>
	Private fPLC_RoundDimensions As Short
	<ColumnDefaultValue(5)> Public Property PLC_RoundDimensions As Short
		Get
			Return fPLC_RoundDimensions
		End Get
		Set(value As Short)
			SetPropertyValue("PLC_RoundDimensions", fPLC_RoundDimensions, value)
		End Set
	End Property

	''' <summary>
	''' The four App_ path properties store paths as unlimited-length text. This class neither
	''' checks nor creates the folders they name.
	''' </summary>
	Private fApp_BackupPath As String
	<Size(-1), oColumnRole(FieldRole.SecureFilePath)> Public Property App_BackupPath As String
		Get
			Return fApp_BackupPath
		End Get
		Set(value As String)
			SetPropertyValue("App_BackupPath", fApp_BackupPath, value)
		End Set
	End Property

	Private fApp_SynchPath As String
	<Size(-1), oColumnRole(FieldRole.SecureFilePath)> Public Property App_SynchPath As String
		Get
			Return fApp_SynchPath
		End Get
		Set(value As String)
			SetPropertyValue("App_SynchPath", fApp_SynchPath, value)
		End Set
	End Property

	Private fApp_MobileDataPath As String
	<Size(-1), oColumnRole(FieldRole.SecureFilePath)> Public Property App_MobileDataPath As String
		Get
			Return fApp_MobileDataPath
		End Get
		Set(value As String)
			SetPropertyValue("App_MobileDataPath", fApp_MobileDataPath, value)
		End Set
	End Property

	Private fApp_PhotoPath As String
	<Size(-1), oColumnRole(FieldRole.SecureFilePath)> Public Property App_PhotoPath As String
		Get
			Return fApp_PhotoPath
		End Get
		Set(value As String)
			SetPropertyValue("App_PhotoPath", fApp_PhotoPath, value)
		End Set
	End Property

	Private fUM_ImportCategories As Boolean
	''' <summary>
	''' The True default applies to the database column. Code that reads rows stored before a value
	''' was set relies on that column default.
	''' </summary>
	<ColumnDefaultValue(True)> Public Property UM_ImportCategories as Boolean
		Get
			Return fUM_ImportCategories
		End Get
		Set(value As Boolean)
			SetPropertyValue("UM_ImportCategories", fUM_ImportCategories, value)
		End Set
	End Property

	Private fAdvanceType As AdvanceType
	Public Property AdvanceType As AdvanceType
		Get
			Return fAdvanceType
		End Get
		Set(value As AdvanceType)
			SetPropertyValue("AdvanceType", fAdvanceType, value)
		End Set
	End Property

	''' <summary>
	''' Short column with a database default of 10. Nothing in this class limits it to a month
	''' range, so any Short value is stored as given.
	''' </summary>
	Private fDefaultMonth As Short
	<ColumnDefaultValue(10), oColumnRole(FieldRole.Month)> Public Property DefaultMonth As Short
		Get
			Return fDefaultMonth
		End Get
		Set(value As Short)
			SetPropertyValue("DefaultMonth", fDefaultMonth, value)
		End Set
	End Property

	Private fDaysBack As Short
	<ColumnDefaultValue(15), oColumnRole(FieldRole.Minutes, 5, 60, 5)> Public Property DaysBack As Short
		Get
			Return fDaysBack
		End Get
		Set(value As Short)
			SetPropertyValue("DaysBack", fDaysBack, value)
		End Set
	End Property

	Private fGCR As String
	''' <summary>
	''' DisplayName changes only the caption shown for this member. The property and column name
	''' stay GCR.
	''' </summary>
	<DisplayName("Γ.Ε.ΜΥ.")> Public Property GCR As String
		Get
			Return fGCR
		End Get
		Set(value As String)
			SetPropertyValue("GCR", fGCR, value)
		End Set
	End Property

	Private fexGaccApp As ExtAccApp
	''' <summary>
	''' Enums are stored as their numeric values, so the column default 0 selects whichever
	''' ExtAccApp member has value 0. Renumbering the enum would change the meaning of rows already
	''' stored.
	''' </summary>
	<ColumnDefaultValue(0)> Public Property exGaccApp As ExtAccApp
		Get
			Return fexGaccApp
		End Get
		Set(value As ExtAccApp)
			SetPropertyValue("exGaccApp", fexGaccApp, value)
		End Set
	End Property

	Private fexGacc_rca_Code As String
	Public Property exGacc_rca_Code As String 'συσχετιζόμενο λογαριασμοί πελατών
		Get
			Return fexGacc_rca_Code
		End Get
		Set(value As String)
			SetPropertyValue("exGacc_rca_Code", fexGacc_rca_Code, value)
		End Set
	End Property

	Private fexGacc_wca_Code As String
	Public Property exGacc_wca_Code As String 'συσχετιζόμενο λογαριασμοί προμηθευτών
		Get
			Return fexGacc_wca_Code
		End Get
		Set(value As String)
			SetPropertyValue("exGacc_wca_Code", fexGacc_wca_Code, value)
		End Set
	End Property

	Private fexGacc_ca_UseName As Boolean
	Public Property exGacc_ca_UseName As Boolean
		Get
			Return fexGacc_ca_UseName
		End Get
		Set(value As Boolean)
			SetPropertyValue("exGacc_ca_UseName", fexGacc_ca_UseName, value)
		End Set
	End Property

	Private faade_user_id As String
	Public Property aade_user_id As String
		Get
			Return faade_user_id
		End Get
		Set(value As String)
			SetPropertyValue("aade_user_id", faade_user_id, value)
		End Set
	End Property

	Private focp_apim_subscription_key As String
	<oColumnRole(FieldRole.ApiKey)> Public Property ocp_apim_subscription_key As String
		Get
			Return focp_apim_subscription_key
		End Get
		Set(value As String)
			SetPropertyValue("ocp_apim_subscription_key", focp_apim_subscription_key, value)
		End Set
	End Property

	Private fSmsSender As String
	''' <summary>
	''' Size(12) makes the column 12 characters wide, so sender names longer than that do not fit in
	''' the database.
	''' </summary>
	<Size(12)> Public Property SmsSender As String
		Get
			Return fSmsSender
		End Get
		Set(value As String)
			SetPropertyValue("SmsSender", fSmsSender, value)
		End Set
	End Property

	Private fViberSender As String
	Public Property ViberSender As String
		Get
			Return fViberSender
		End Get
		Set(value As String)
			SetPropertyValue("ViberSender", fViberSender, value)
		End Set
	End Property

	Private fMyDataSkipNull As Boolean
	Public Property MyDataSkipNull As Boolean
		Get
			Return fMyDataSkipNull
		End Get
		Set(value As Boolean)
			SetPropertyValue("MyDataSkipNull", fMyDataSkipNull, value)
		End Set
	End Property

	Private fDiscountOnSums As Boolean
	''' <summary>
	''' False is also what an unassigned Boolean field holds, so the column default and the
	''' in-memory default agree here.
	''' </summary>
	<ColumnDefaultValue(false)> Public Property DiscountOnSums As Boolean
		Get
			Return fDiscountOnSums
		End Get
		Set(value As Boolean)
			SetPropertyValue("DiscountOnSums", fDiscountOnSums, value)
		End Set
	End Property

	Private fIsKeepingDefault As Boolean
	<ColumnDefaultValue(True)> Public Property IsKeepingDefault As Boolean
		Get
			Return fIsKeepingDefault
		End Get
		Set(value As Boolean)
			SetPropertyValue("IsKeepingDefault", fIsKeepingDefault, value)
		End Set
	End Property

	Private fPage_Pricelist As String
	Public Property Page_Pricelist As String
		Get
			Return fPage_Pricelist
		End Get
		Set(value As String)
			SetPropertyValue("Page_Pricelist", fPage_Pricelist, value)
		End Set
	End Property

	Private fPage_Terms As String
	Public Property Page_Terms As String
		Get
			Return fPage_Terms
		End Get
		Set(value As String)
			SetPropertyValue("Page_Terms", fPage_Terms, value)
		End Set
	End Property

	''' <summary>
	''' No database constraint links this column to Collaborator, so deleting the referenced
	''' collaborator is not blocked by the database.
	''' </summary>
	Private fSpareCollaborator As Collaborator
	<NoForeignKey> Public Property SpareCollaborator As Collaborator
		Get
			Return fSpareCollaborator
		End Get
		Set(value As Collaborator)
			SetPropertyValue("SpareCollaborator", fSpareCollaborator, value)
		End Set
	End Property

	Private fSafekeepingSeparate As Boolean
	<ColumnDefaultValue(False)> Public Property SafekeepingSeparate As Boolean
		Get
			Return fSafekeepingSeparate
		End Get
		Set(value As Boolean)
			SetPropertyValue("SafekeepingSeparate", fSafekeepingSeparate, value)
		End Set
	End Property

	Private fSendDate As DateTime
	<ColumnDefaultValue(2022, 1, 1, 0, 0, 0, 0)> Public Property SendDate As DateTime
		Get
			Return fSendDate
		End Get
		Set(value As DateTime)
			SetPropertyValue("SendDate", fSendDate, value)
		End Set
	End Property

	''' <summary>
	''' ImageValueConverter turns the Image into bytes on save and back into an Image on load, so
	''' the column holds binary data. MemberDesignTimeVisibility(True) keeps the member visible at
	''' design time.
	''' </summary>
	Private fThermalLogo As Image
	<ValueConverter(GetType(DevExpress.Xpo.Metadata.ImageValueConverter)), MemberDesignTimeVisibility(True)>
	<oColumnRole(FieldRole.Logo)>
	Public Property ThermalLogo As Image
		Get
			Return fThermalLogo
		End Get
		Set(value As Image)
			SetPropertyValue("ThermalLogo", fThermalLogo, value)
		End Set
	End Property

	Private fUM_ImportServices As Boolean
	<ColumnDefaultValue(True)> Public Property UM_ImportServices as Boolean
		Get
			Return fUM_ImportServices
		End Get
		Set(value As Boolean)
			SetPropertyValue("UM_ImportServices", fUM_ImportServices, value)
		End Set
	End Property

	Private fSendRetailDocs As SendRetailDocs
	Public Property SendRetailDocs As SendRetailDocs
		Get
			Return fSendRetailDocs
		End Get
		Set(value As SendRetailDocs)
			SetPropertyValue("SendRetailDocs", fSendRetailDocs, value)
		End Set
	End Property

	Private fRepresentativeName As String
	Public Property RepresentativeName As String
		Get
			Return fRepresentativeName
		End Get
		Set(value As String)
			SetPropertyValue("RepresentativeName", fRepresentativeName, value)
		End Set
	End Property

	Private fRepresentativeSurname As String
	Public Property RepresentativeSurname As String
		Get
			Return fRepresentativeSurname
		End Get
		Set(value As String)
			SetPropertyValue("RepresentativeSurname", fRepresentativeSurname, value)
		End Set
	End Property

	Private fRepresentativeVatNumber As String
	<oColumnRole(FieldRole.Vat)> Public Property RepresentativeVatNumber As String
		Get
			Return fRepresentativeVatNumber
		End Get
		Set(value As String)
			SetPropertyValue("RepresentativeVatNumber", fRepresentativeVatNumber, value)
		End Set
	End Property


	'PLC SSP
	Private fPLC_Schema As String
	''' <summary>
	''' Unlimited-length text, so the whole PLC_Schema value is kept without truncation.
	''' </summary>
	<Size(-1)> Public Property PLC_Schema As String
		Get
			Return fPLC_Schema
		End Get
		Set(value As String)
			SetPropertyValue("PLC_Schema", fPLC_Schema, value)
		End Set
	End Property

	Private fGIS_Server As Servers
	''' <summary>
	''' As with exGaccApp, the default 0 is the numeric value of a Servers member, and renumbering
	''' Servers changes what stored rows mean.
	''' </summary>
	<ColumnDefaultValue(0)> Public Property GIS_Server As Servers
		Get
			Return fGIS_Server
		End Get
		Set(value As Servers)
			SetPropertyValue("GIS_Server", fGIS_Server, value)
		End Set
	End Property

	Private fMyDataDebug As Boolean
	<ColumnDefaultValue(True)> Public Property MyDataDebug As Boolean
		Get
			Return fMyDataDebug
		End Get
		Set(value As Boolean)
			SetPropertyValue("MyDataDebug", fMyDataDebug, value)
		End Set
	End Property

	Private faade_password As String
	''' <summary>
	''' Unlimited length, unlike aade_gfv_pass below, which keeps the default string size.
	''' </summary>
	<Size(-1), oColumnRole(FieldRole.ApiKey)>
	Public Property aade_password As String
		Get
			Return faade_password
		End Get
		Set(value As String)
			SetPropertyValue("aade_password", faade_password, value)
		End Set
	End Property

	Private faade_gfv_id As String
	Public Property aade_gfv_id As String
		Get
			Return faade_gfv_id
		End Get
		Set(value As String)
			SetPropertyValue("aade_gfv_id", faade_gfv_id, value)
		End Set
	End Property

	Private faade_gfv_pass As String
	<oColumnRole(FieldRole.ApiKey)>
	Public Property aade_gfv_pass As String
		Get
			Return faade_gfv_pass
		End Get
		Set(value As String)
			SetPropertyValue("aade_gfv_pass", faade_gfv_pass, value)
		End Set
	End Property

	''' <summary>
	''' Aggregated makes each DefaultDoc part of its Company: the children are saved with it and
	''' deleted when it is deleted. The association name has to equal the one on the child's
	''' reference property. The string passed to GetCollection has to equal this property's name, or
	''' XPO cannot resolve the collection.
	''' </summary>
	<Aggregated, Association("DefaultDocReferencesCompany"), oColumnRole(FieldRole.Details)>
	Public ReadOnly Property DefaultDocs() As XPCollection(Of DefaultDoc)
		Get
			Return GetCollection(Of DefaultDoc)("DefaultDocs")
		End Get

	End Property

	''' <summary>
	''' CompanyBank.Company carries the matching "CompanyBankReferencesCompany" association.
	''' Assigning that property on a bank row adds the row to this collection, and clearing it
	''' removes the row. Because the collection is aggregated, deleting the Company also deletes its
	''' bank rows.
	''' </summary>
	<Aggregated, Association("CompanyBankReferencesCompany"), oColumnRole(FieldRole.Details)>
	Public ReadOnly Property CompanyBanks() As XPCollection(Of CompanyBank)
		Get
			Return GetCollection(Of CompanyBank)("CompanyBanks")
		End Get

	End Property


End Class
