' Persists MyAjenda rows through XPO: a series number, a distance, three DateTime values, a
' message text and an indexed SmsMessage integer. The class derives from XPCustomObject rather
' than XPLiteObject. That base adds optimistic locking and deferred deletion, so a delete marks
' the row instead of removing it, and conflicting edits are detected at commit.
Imports Microsoft.VisualBasic
Imports System
Imports DevExpress.Xpo

Public Class MyAjenda
	Inherits XPCustomObject
	Private fSerie As Integer
Public Property Serie() As Integer
		Get
			Return fSerie
		End Get
		Set(value As Integer)
			SetPropertyValue("Serie", fSerie, value)
		End Set
	End Property
	Private fID As Integer
''' <summary>
''' A plain Key attribute with no auto-generation, so ID must be assigned before the first commit.
''' </summary>
<Key> _
Public Property ID() As Integer
		Get
			Return fID
		End Get
		Set(value As Integer)
			SetPropertyValue("ID", fID, value)
		End Set
	End Property
	Private fDistance As Decimal
Public Property Distance() As Decimal
		Get
			Return fDistance
		End Get
		Set(value As Decimal)
			SetPropertyValue("Distance", fDistance, value)
		End Set
	End Property
	Private fDuration As DateTime
Public Property Duration() As DateTime
		Get
			Return fDuration
		End Get
		Set(value As DateTime)
			SetPropertyValue("Duration", fDuration, value)
		End Set
	End Property
	Private fExtraTime As DateTime
Public Property ExtraTime() As DateTime
		Get
			Return fExtraTime
		End Get
		Set(value As DateTime)
			SetPropertyValue("ExtraTime", fExtraTime, value)
		End Set
	End Property
	Private fArrival As DateTime
Public Property Arrival() As DateTime
		Get
			Return fArrival
		End Get
		Set(value As DateTime)
			SetPropertyValue("Arrival", fArrival, value)
		End Set
	End Property
	Private fMessage As String
''' <summary>
''' No Size attribute, so XPO gives this column its default string length of 100 characters.
''' </summary>
Public Property Message() As String
		Get
			Return fMessage
		End Get
		Set(value As String)
			SetPropertyValue("Message", fMessage, value)
		End Set
	End Property
	Private fSmsMessage As Integer
''' <summary>
''' Indexed adds a non-unique index named iSmsMessage_MyAjenda to the schema XPO creates, speeding
''' lookups by this value.
''' </summary>
<Indexed(Name := "iSmsMessage_MyAjenda")> _
Public Property SmsMessage() As Integer
		Get
			Return fSmsMessage
		End Get
		Set(value As Integer)
			SetPropertyValue("SmsMessage", fSmsMessage, value)
		End Set
	End Property
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
End Class
