' Maps a row that RTA.RTG_ID can refer to and that itself names an RTM row through RTM_ID, with a
' counter and a remark. As an XPLiteObject it has no optimistic-lock or deferred-deletion columns,
' so a delete removes the row at once.
Imports DevExpress.Xpo

Public Class RTG
	Inherits XPLiteObject
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Dim fRTM_ID As Guid
	Public Property RTM_ID As Guid
		Get
			Return fRTM_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(RTM_ID), fRTM_ID, value)
		End Set
	End Property

	Dim fRTG_ID As Guid
	''' <summary>
	''' Key(True) has XPO generate the Guid for a new object, and the newid() column default covers
	''' rows inserted outside XPO.
	''' </summary>
	<Key(True)> <ColumnDbDefaultValue("(newid())")>
	Public Property RTG_ID As Guid
		Get
			Return fRTG_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(RTG_ID), fRTG_ID, value)
		End Set
	End Property

	Dim fRTG_COUNTER As Integer
	Public Property RTG_COUNTER As Integer
		Get
			Return fRTG_COUNTER
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(RTG_COUNTER), fRTG_COUNTER, value)
		End Set
	End Property

	Dim fRTG_REMARKS As String
	''' <summary>
	''' Size(150) sets the column length XPO uses when it creates the schema.
	''' </summary>
	<Size(150)>
	Public Property RTG_REMARKS As String
		Get
			Return fRTG_REMARKS
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(RTG_REMARKS), fRTG_REMARKS, value)
		End Set
	End Property

End Class
