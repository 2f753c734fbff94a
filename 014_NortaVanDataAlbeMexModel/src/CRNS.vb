' Maps one table row to an XPO persistent object with a Guid key, a description, a unique
' five-character code, a symbol, a default flag and unlimited icon text.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata

<OptimisticLocking(False)> _
Public Class CRNS
	Inherits XPCustomObject

	Private fCRNS_ID As Guid
	''' <summary>
	''' AutoGenerate is on but no database default is declared, so rows inserted outside XPO must
	''' supply the key themselves.
	''' </summary>
	<Key(True)> _
	Public Property CRNS_ID As Guid
		Get
			Return fCRNS_ID
		End Get
		Set(value As Guid)
			SetPropertyValue("CRNS_ID", fCRNS_ID, value)
		End Set
	End Property

	Private fCRNS_DESC As String
	<Size(150)> _
	Public Property CRNS_DESC As String
		Get
			Return fCRNS_DESC
		End Get
		Set(value As String)
			SetPropertyValue("CRNS_DESC", fCRNS_DESC, value)
		End Set
	End Property

	Private fCRNS_CODE As String
	''' <summary>
	''' The unique index is created with the schema and makes the database reject a second row with
	''' the same code. With Size(5), the code holds at most five characters.
	''' </summary>
	<Indexed(Name:="IX_CRNS_CODE", Unique:=True), Size(5)> _
	Public Property CRNS_CODE As String
		Get
			Return fCRNS_CODE
		End Get
		Set(value As String)
			SetPropertyValue("CRNS_CODE", fCRNS_CODE, value)
		End Set
	End Property

	Private fCRNS_SYMBOL As String
	<Size(5)> _
	Public Property CRNS_SYMBOL As String
		Get
			Return fCRNS_SYMBOL
		End Get
		Set(value As String)
			SetPropertyValue("CRNS_SYMBOL", fCRNS_SYMBOL, value)
		End Set
	End Property

	Private fCRNS_DEFAULT As Boolean
	''' <summary>
	''' Several rows may hold True, and nothing here limits that.
	''' </summary>
	Public Property CRNS_DEFAULT As Boolean
		Get
			Return fCRNS_DEFAULT
		End Get
		Set(value As Boolean)
			SetPropertyValue("CRNS_DEFAULT", fCRNS_DEFAULT, value)
		End Set
	End Property

	Private fCRNS_ICON As String
	<Size(SizeAttribute.Unlimited)> _
	Public Property CRNS_ICON As String
		Get
			Return fCRNS_ICON
		End Get
		Set(value As String)
			SetPropertyValue("CRNS_ICON", fCRNS_ICON, value)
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
