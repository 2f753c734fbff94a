' Maps one table row to an XPO lite object with a generated Guid key, two further Guid columns, a
' 150-character text column, an active flag and 150-character remarks. Lite objects have no lock
' column and delete their rows at once.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class DPDH
	Inherits XPLiteObject

	Private fDPLD_ID As Guid
	''' <summary>
	''' This is a plain Guid with no association, so XPO loads no related object and an unset value
	''' stays Guid.Empty.
	''' </summary>
	Public Property DPLD_ID As Guid
		Get
			Return fDPLD_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DPLD_ID", fDPLD_ID, value)
		End Set
	End Property

	Private fDPDH_ID As Guid
	''' <summary>
	''' The key is declared second, and XPO finds it by this attribute, not by declaration order.
	''' </summary>
	<Key(True)> _
	<ColumnDbDefaultValue("(newid())")> _
	Public Property DPDH_ID As Guid
		Get
			Return fDPDH_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DPDH_ID", fDPDH_ID, value)
		End Set
	End Property

	Private fDPDH_GRDESC As String
	<Size(150)> _
	Public Property DPDH_GRDESC As String
		Get
			Return fDPDH_GRDESC
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("DPDH_GRDESC", fDPDH_GRDESC, value)
		End Set
	End Property

	Private fDRHG_ID As Guid
	Public Property DRHG_ID As Guid
		Get
			Return fDRHG_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DRHG_ID", fDRHG_ID, value)
		End Set
	End Property

	Private fDPDH_ACTIVE As Boolean
	''' <summary>
	''' This defaults to False for new objects unless it is set in AfterConstruction.
	''' </summary>
	Public Property DPDH_ACTIVE As Boolean
		Get
			Return fDPDH_ACTIVE
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("DPDH_ACTIVE", fDPDH_ACTIVE, value)
		End Set
	End Property

	Private fDPDH_REMARKS As String
	<Size(150)> _
	Public Property DPDH_REMARKS As String
		Get
			Return fDPDH_REMARKS
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("DPDH_REMARKS", fDPDH_REMARKS, value)
		End Set
	End Property

	Public Sub New(session As Session)
		MyBase.New(session)
		' This constructor is used when an object is loaded from a persistent storage.
		' Do not place any code here.

	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
		' Place here your initialization code.

	End Sub
End Class
