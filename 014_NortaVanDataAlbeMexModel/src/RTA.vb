' Maps one persistent row holding its own Guid key, an RTG_ID Guid, a DataKey Guid and an integer
' counter. Each setter goes through SetPropertyValue, which stores the value and raises the change
' notice that marks the object modified in its session.
Imports DevExpress.Xpo

Public Class RTA
	Inherits XPLiteObject
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	''' <summary>
	''' Holds the same kind of value as RTG's key, but no Association is declared, so XPO neither
	''' loads nor checks the RTG row.
	''' </summary>
	Dim fRTG_ID As Guid
	Public Property RTG_ID As Guid
		Get
			Return fRTG_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(RTG_ID), fRTG_ID, value)
		End Set
	End Property

	Dim fRTA_ID As Guid
	<Key(True)> <ColumnDbDefaultValue("(newid())")>
	Public Property RTA_ID As Guid
		Get
			Return fRTA_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(RTA_ID), fRTA_ID, value)
		End Set
	End Property

	Dim fDataKey As Guid
	Public Property DataKey As Guid
		Get
			Return fDataKey
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(DataKey), fDataKey, value)
		End Set
	End Property

	Dim fRTA_COUNTER As Integer
	Public Property RTA_COUNTER As Integer
		Get
			Return fRTA_COUNTER
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(RTA_COUNTER), fRTA_COUNTER, value)
		End Set
	End Property

End Class
