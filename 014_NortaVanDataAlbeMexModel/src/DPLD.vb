' Maps one table row to an XPO lite object with a generated Guid key, a further Guid column, an
' Integer column, 150-character remarks and an active flag.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class DPLD
	Inherits XPLiteObject

	Private fDRPL_ID As Guid
	Public Property DRPL_ID As Guid
		Get
			Return fDRPL_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DRPL_ID", fDRPL_ID, value)
		End Set
	End Property

	Private fDPLD_ID As Guid
	<Key(True)> _
	<ColumnDbDefaultValue("(newid())")> _
	Public Property DPLD_ID As Guid
		Get
			Return fDPLD_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DPLD_ID", fDPLD_ID, value)
		End Set
	End Property

	Private fDRWD_ID As Integer
	''' <summary>
	''' Unlike the other _ID columns here, this one is an Integer, so it cannot hold a Guid and an
	''' unset value is 0.
	''' </summary>
	Public Property DRWD_ID As Integer
		Get
			Return fDRWD_ID
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("DRWD_ID", fDRWD_ID, value)
		End Set
	End Property

	Private fDPLD_REMARKS As String
	<Size(150)> _
	Public Property DPLD_REMARKS As String
		Get
			Return fDPLD_REMARKS
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("DPLD_REMARKS", fDPLD_REMARKS, value)
		End Set
	End Property

	Private fDPLD_ACTIVE As Boolean
	''' <summary>
	''' A Boolean defaults to False, so new objects save False unless this is set first.
	''' </summary>
	Public Property DPLD_ACTIVE As Boolean
		Get
			Return fDPLD_ACTIVE
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("DPLD_ACTIVE", fDPLD_ACTIVE, value)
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
