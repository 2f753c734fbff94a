Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' This links a DRHD row to a DROM row through bare Guids. Nothing in this class prevents the same
''' pair from being saved twice or checks that either row exists.
''' </summary>
Public Class DHDA
	Inherits XPLiteObject

	Private fDHDA_ID As Guid
	<Key(True)> _
	<ColumnDbDefaultValue("(newid())")> _
	Public Property DHDA_ID As Guid
		Get
			Return fDHDA_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DHDA_ID", fDHDA_ID, value)
		End Set
	End Property

	Private fDRHD_ID As Guid
	Public Property DRHD_ID As Guid
		Get
			Return fDRHD_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DRHD_ID", fDRHD_ID, value)
		End Set
	End Property

	Private fDROM_ID As Guid
	Public Property DROM_ID As Guid
		Get
			Return fDROM_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DROM_ID", fDROM_ID, value)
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
