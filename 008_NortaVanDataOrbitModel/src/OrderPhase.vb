' Persists OrderPhase rows through XPO. Each row holds an identity ID, OrderID and OrdPhaseID as
' plain integers, and a moment stored as a DateTime plus a separate five-character time string.
' Nothing here checks that the referenced order or phase exists.
Imports Microsoft.VisualBasic
Imports System
Imports DevExpress.Xpo

Public Class OrderPhase
	Inherits XPLiteObject
	Private fID As Integer
	<Key(True)> _
	Public Property ID() As Integer
		Get
			Return fID
		End Get
		Set(value As Integer)
			SetPropertyValue("ID", fID, value)
		End Set
	End Property
	Private fOrderID As Integer
	''' <summary>
	''' A zero default and no association, so XPO adds no foreign key, and a row saved without
	''' OrderID holds 0.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property OrderID() As Integer
		Get
			Return fOrderID
		End Get
		Set(value As Integer)
			SetPropertyValue("OrderID", fOrderID, value)
		End Set
	End Property
	Private fOrdPhaseID As Integer
	<ColumnDbDefaultValue("((0))")> _
	Public Property OrdPhaseID() As Integer
		Get
			Return fOrdPhaseID
		End Get
		Set(value As Integer)
			SetPropertyValue("OrdPhaseID", fOrdPhaseID, value)
		End Set
	End Property
	Private fOrdPhaseDate As DateTime
	Public Property OrdPhaseDate() As DateTime
		Get
			Return fOrdPhaseDate
		End Get
		Set(value As DateTime)
			SetPropertyValue("OrdPhaseDate", fOrdPhaseDate, value)
		End Set
	End Property
	Private fOrdPhaseTime As String
	''' <summary>
	''' Stored as a string, so it compares character by character: 9:05 sorts after 10:00 unless
	''' written as 09:05.
	''' </summary>
	<Size(5), ColumnDbDefaultValue("(' ')")> _
	Public Property OrdPhaseTime() As String
		Get
			Return fOrdPhaseTime
		End Get
		Set(value As String)
			SetPropertyValue("OrdPhaseTime", fOrdPhaseTime, value)
		End Set
	End Property
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
End Class
