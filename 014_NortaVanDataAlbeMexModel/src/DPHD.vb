' Maps one table row to an XPO lite object with a generated Guid key, two more Guid columns,
' 150-character remarks and an active flag.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class DPHD
	Inherits XPLiteObject

	Private fDPDH_ID As Guid
	Public Property DPDH_ID As Guid
		Get
			Return fDPDH_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DPDH_ID", fDPDH_ID, value)
		End Set
	End Property

	Private fDPHD_ID As Guid
	''' <summary>
	''' XPO generates the Guid for new objects. The newid() default covers rows inserted outside
	''' XPO.
	''' </summary>
	<Key(True)> _
	<ColumnDbDefaultValue("(newid())")> _
	Public Property DPHD_ID As Guid
		Get
			Return fDPHD_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DPHD_ID", fDPHD_ID, value)
		End Set
	End Property

	Private fDROG_ID As Guid
	Public Property DROG_ID As Guid
		Get
			Return fDROG_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DROG_ID", fDROG_ID, value)
		End Set
	End Property

	Private fDPHD_REMARKS As String
	''' <summary>
	''' Size(150) sets the column width when XPO creates the schema, but this class itself does not
	''' check the length of assigned values.
	''' </summary>
	<Size(150)> _
	Public Property DPHD_REMARKS As String
		Get
			Return fDPHD_REMARKS
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("DPHD_REMARKS", fDPHD_REMARKS, value)
		End Set
	End Property

	Private fDPHD_ACTIVE As Boolean
	Public Property DPHD_ACTIVE As Boolean
		Get
			Return fDPHD_ACTIVE
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("DPHD_ACTIVE", fDPHD_ACTIVE, value)
		End Set
	End Property

	Public Sub New(session As Session)
		MyBase.New(session)
		' This constructor is used when an object is loaded from a persistent storage.
		' Do not place any code here.

	End Sub
	''' <summary>
	''' This runs only for objects created in code, so initial values such as DPHD_ACTIVE would go
	''' here.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
		' Place here your initialization code.

	End Sub
End Class
