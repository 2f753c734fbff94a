' CompanyBank links one Company to a Bank, together with an IBAN and remarks. It is stored in the
' CompanyBanks table as the detail side of Company.CompanyBanks.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<oEntryMethod(EntryMethod.TableGrid),Persistent("CompanyBanks")>
Public Class CompanyBank
	Inherits GuidBase
	''' <summary>
	''' The parameterless constructor binds the object to XPO's static DefaultSession. Objects
	''' created this way cannot be mixed with objects loaded through another session.
	''' </summary>
	Sub New()
		MyBase.New(DevExpress.Xpo.Session.DefaultSession)
	End Sub
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub


	Private fCompany As Company
	''' <summary>
	''' This reference shares its association name with Company.CompanyBanks, so assigning it puts
	''' the row into that collection. NoForeignKey leaves the column without a database constraint.
	''' </summary>
	<Association("CompanyBankReferencesCompany"), NoForeignKey, oColumnRole(FieldRole.MasterTable, GetType(Company))>
	Public Property Company As Company
		Get
			Return fCompany
		End Get
		Set(value As Company)
			SetPropertyValue("Company", fCompany, value)
		End Set
	End Property

	Private fBank As Bank
	<oColumnRole(FieldRole.MasterTable, GetType(Bank))>
	Public Property Bank As Bank
		Get
			Return fBank
		End Get
		Set(value As Bank)
			SetPropertyValue("Bank", fBank, value)
		End Set
	End Property

	Private fIBAN As String
	Public Property IBAN As String
		Get
			Return fIBAN
		End Get
		Set(value As String)
			SetPropertyValue("IBAN", fIBAN, value)
		End Set
	End Property

	Private fRemarks As String
	Public Property Remarks As String
		Get
			Return fRemarks
		End Get
		Set(value As String)
			SetPropertyValue("Remarks", fRemarks, value)
		End Set
	End Property
End Class
