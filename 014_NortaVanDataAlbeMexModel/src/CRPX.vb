' Maps one table row to an XPO lite object with a generated Guid key, two more Guid columns, an
' Integer code and a Short counter. Lite objects have no deferred deletion, so deleting removes
' the row at once.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class CRPX
	Inherits XPLiteObject

	Private fCRPX_ID As Guid
	<Key(True)> _
	<ColumnDbDefaultValue("(newid())")> _
	Public Property CRPX_ID As Guid
		Get
			Return fCRPX_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("CRPX_ID", fCRPX_ID, value)
		End Set
	End Property

	Private fDataKey As Guid
	Public Property DataKey As Guid
		Get
			Return fDataKey
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DataKey", fDataKey, value)
		End Set
	End Property

	Private fSZN_ID As Guid
	Public Property SZN_ID As Guid
		Get
			Return fSZN_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("SZN_ID", fSZN_ID, value)
		End Set
	End Property

	Private fTRNC_CODE As Integer
	Public Property TRNC_CODE As Integer
		Get
			Return fTRNC_CODE
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)("TRNC_CODE", fTRNC_CODE, value)
		End Set
	End Property

	Private fTRNC_COUNTER As Short
	''' <summary>
	''' Because this is a Short, the largest storable value is 32767. Adding 1 to it in Visual Basic
	''' with the default overflow checks throws OverflowException rather than wrapping.
	''' </summary>
	Public Property TRNC_COUNTER As Short
		Get
			Return fTRNC_COUNTER
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)("TRNC_COUNTER", fTRNC_COUNTER, value)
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
