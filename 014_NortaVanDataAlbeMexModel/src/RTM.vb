' Maps a row keyed by a generated Guid that RTG.RTM_ID can refer to, carrying a date, remarks, two
' storage Guids, a TRCK_ID Guid, two integers and a Decimal RTM_KM. The Guid links are plain
' values without Association attributes, so XPO loads no related objects and deleting a referenced
' row leaves these values pointing at nothing.
Imports DevExpress.Xpo

Public Class RTM
	Inherits XPLiteObject
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	''' <summary>
	''' XPO calls AfterConstruction only for newly created objects, not for loaded ones; here it
	''' adds nothing beyond the base call.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
	Dim fRTM_ID As Guid
	<Key(True)> <ColumnDbDefaultValue("(newid())")>
	Public Property RTM_ID As Guid
		Get
			Return fRTM_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(RTM_ID), fRTM_ID, value)
		End Set
	End Property

	''' <summary>
	''' DateTime is a value type, so a new object holds DateTime.MinValue here until it is set.
	''' </summary>
	Dim fRTM_DATE As DateTime
	Public Property RTM_DATE As DateTime
		Get
			Return fRTM_DATE
		End Get
		Set(value As DateTime)
			SetPropertyValue(Of DateTime)(NameOf(RTM_DATE), fRTM_DATE, value)
		End Set
	End Property

	Dim fRTM_REMARKS As String
	''' <summary>
	''' No Size attribute, so this column gets XPO's default string length.
	''' </summary>
	Public Property RTM_REMARKS As String
		Get
			Return fRTM_REMARKS
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(RTM_REMARKS), fRTM_REMARKS, value)
		End Set
	End Property

	''' <summary>
	''' STORAGE_F and STORAGE_T are separate Guids, and nothing in this class stops them from being
	''' equal.
	''' </summary>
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

	Dim fRTM_BCNF As Integer
	Public Property RTM_BCNF As Integer
		Get
			Return fRTM_BCNF
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(RTM_BCNF), fRTM_BCNF, value)
		End Set
	End Property

	Dim fRTM_BCNT As Integer
	Public Property RTM_BCNT As Integer
		Get
			Return fRTM_BCNT
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(RTM_BCNT), fRTM_BCNT, value)
		End Set
	End Property

	Dim fRTM_KM As Decimal
	Public Property RTM_KM As Decimal
		Get
			Return fRTM_KM
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(RTM_KM), fRTM_KM, value)
		End Set
	End Property

End Class
