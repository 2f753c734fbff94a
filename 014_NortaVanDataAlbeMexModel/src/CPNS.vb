' Maps one table row to an XPO persistent object with a Guid key, code and description text, a
' further Guid column, three Decimal amounts, a start date, an end date and an enabled flag.
' Setters route through SetPropertyValue so XPO tracks changes.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class CPNS
	Inherits XPLiteObject

	Private fCPNS_ID As Guid
	''' <summary>
	''' XPO generates the key for new objects, but this column gets no database default, so rows
	''' inserted outside XPO must supply one.
	''' </summary>
	<Key(True)> _
	Public Property CPNS_ID As Guid
		Get
			Return fCPNS_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("CPNS_ID", fCPNS_ID, value)
		End Set
	End Property

	Private fCPNS_DESC As String
	''' <summary>
	''' There is no Size attribute, so XPO's default length of 100 characters applies.
	''' </summary>
	Public Property CPNS_DESC As String
		Get
			Return fCPNS_DESC
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("CPNS_DESC", fCPNS_DESC, value)
		End Set
	End Property

	Private fCPNS_CODE As String
	<Size(50)> _
	Public Property CPNS_CODE As String
		Get
			Return fCPNS_CODE
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("CPNS_CODE", fCPNS_CODE, value)
		End Set
	End Property

	Private fMTPL_ID As Guid
	Public Property MTPL_ID As Guid
		Get
			Return fMTPL_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("MTPL_ID", fMTPL_ID, value)
		End Set
	End Property

	Private fCPNS_BASE As Decimal
	''' <summary>
	''' The three Decimal amounts are stored independently, and nothing in this class computes one
	''' from the others, so callers keep them consistent.
	''' </summary>
	Public Property CPNS_BASE As Decimal
		Get
			Return fCPNS_BASE
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("CPNS_BASE", fCPNS_BASE, value)
		End Set
	End Property

	Private fCPNS_PERCENT As Decimal
	Public Property CPNS_PERCENT As Decimal
		Get
			Return fCPNS_PERCENT
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("CPNS_PERCENT", fCPNS_PERCENT, value)
		End Set
	End Property

	Private fCPNS_VALUE As Decimal
	Public Property CPNS_VALUE As Decimal
		Get
			Return fCPNS_VALUE
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)("CPNS_VALUE", fCPNS_VALUE, value)
		End Set
	End Property

	Private fCPNS_START As Date
	''' <summary>
	''' Both dates are non-nullable, so an unset date holds Date.MinValue, and no check here relates
	''' the start date to the end date.
	''' </summary>
	Public Property CPNS_START As Date
		Get
			Return fCPNS_START
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("CPNS_START", fCPNS_START, value)
		End Set
	End Property

	Private fCPNS_END As Date
	Public Property CPNS_END As Date
		Get
			Return fCPNS_END
		End Get
		Set(value As Date)
			SetPropertyValue(Of Date)("CPNS_END", fCPNS_END, value)
		End Set
	End Property

	Private fCPNS_ENABLED As Boolean
	Public Property CPNS_ENABLED As Boolean
		Get
			Return fCPNS_ENABLED
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("CPNS_ENABLED", fCPNS_ENABLED, value)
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
