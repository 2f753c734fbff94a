' Maps a row with a caller-assigned integer key, two integer links and a Decimal SDC_PRC.
Imports DevExpress.Xpo

Public Class SDC
	Inherits XPLiteObject
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
	Dim fSDC_ID As Integer
	''' <summary>
	''' Key() has no AutoGenerate, so SDC_ID must be set to a unique value before save.
	''' </summary>
	<Key()>
	Public Property SDC_ID As Integer
		Get
			Return fSDC_ID
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(SDC_ID), fSDC_ID, value)
		End Set
	End Property

	Dim fSZN_ID As Integer
	Public Property SZN_ID As Integer
		Get
			Return fSZN_ID
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(SZN_ID), fSZN_ID, value)
		End Set
	End Property

	Dim fCNT_ID As Integer
	''' <summary>
	''' Indexed builds a unique index IX_SDC over CNT_ID together with SZN_ID, so committing a
	''' second row with the same pair fails in the database.
	''' </summary>
	<Indexed("SZN_ID", Name:="IX_SDC", Unique:=True)>
	Public Property CNT_ID As Integer
		Get
			Return fCNT_ID
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(CNT_ID), fCNT_ID, value)
		End Set
	End Property

	Dim fSDC_PRC As Decimal
	Public Property SDC_PRC As Decimal
		Get
			Return fSDC_PRC
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(SDC_PRC), fSDC_PRC, value)
		End Set
	End Property

End Class
