' Maps a row with the same column set as RTM under RTMG_ names, plus a colour text of up to 150
' characters. None of the other classes here holds an RTMG_ID. Like them, it is an XPLiteObject,
' so deletes are physical and two sessions editing one row are not stopped by a lock field.
Imports DevExpress.Xpo

Public Class RTMG
	Inherits XPLiteObject
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
	Dim fRTMG_ID As Guid
	''' <summary>
	''' Key(True) has XPO generate the Guid for a new object, and the newid() default covers inserts
	''' made outside XPO.
	''' </summary>
	<Key(True)> <ColumnDbDefaultValue("(newid())")>
	Public Property RTMG_ID As Guid
		Get
			Return fRTMG_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(RTMG_ID), fRTMG_ID, value)
		End Set
	End Property

	Dim fRTMG_DATE As DateTime
	''' <summary>
	''' A new object holds DateTime.MinValue here until it is set.
	''' </summary>
	Public Property RTMG_DATE As DateTime
		Get
			Return fRTMG_DATE
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)(NameOf(RTMG_DATE), fRTMG_DATE, value)
		End Set
	End Property

	Dim fRTMG_REMARKS As String
	''' <summary>
	''' No Size attribute, so the default string length applies.
	''' </summary>
	Public Property RTMG_REMARKS As String
		Get
			Return fRTMG_REMARKS
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(RTMG_REMARKS), fRTMG_REMARKS, value)
		End Set
	End Property

	Dim fSTORAGE_F As Guid
	Public Property STORAGE_F As Guid
		Get
			Return fSTORAGE_F
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(STORAGE_F), fSTORAGE_F, value)
		End Set
	End Property

	Dim fSTORAGE_T As Guid
	Public Property STORAGE_T As Guid
		Get
			Return fSTORAGE_T
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(STORAGE_T), fSTORAGE_T, value)
		End Set
	End Property

	Dim fTRCK_ID As Guid
	Public Property TRCK_ID As Guid
		Get
			Return fTRCK_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(TRCK_ID), fTRCK_ID, value)
		End Set
	End Property

	Dim fRTMG_BCNF As Integer
	Public Property RTMG_BCNF As Integer
		Get
			Return fRTMG_BCNF
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(RTMG_BCNF), fRTMG_BCNF, value)
		End Set
	End Property

	Dim fRTMG_BCNT As Integer
	Public Property RTMG_BCNT As Integer
		Get
			Return fRTMG_BCNT
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(RTMG_BCNT), fRTMG_BCNT, value)
		End Set
	End Property

	Dim fRTMG_KM As Decimal
	Public Property RTMG_KM As Decimal
		Get
			Return fRTMG_KM
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(RTMG_KM), fRTMG_KM, value)
		End Set
	End Property

	Dim fRTMG_COLOR As String
	''' <summary>
	''' Size(150) caps this column at 150 characters, while RTMG_REMARKS above uses the default
	''' length.
	''' </summary>
	<Size(150)>
	Public Property RTMG_COLOR As String
		Get
			Return fRTMG_COLOR
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(RTMG_COLOR), fRTMG_COLOR, value)
		End Set
	End Property

End Class
