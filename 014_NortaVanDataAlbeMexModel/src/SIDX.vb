' Maps a row with a caller-chosen string key that names its SAPT parent through SAPT_ID, with a
' caption, a description, icon bytes and a short position. SIRO.SIDX_ID refers to it the same way.
' This forms a SAPT, SIDX and SIRO chain held only by matching strings, with no Association, so
' changing a key leaves the child rows holding the old string.
Imports DevExpress.Xpo

Public Class SIDX
	Inherits XPCustomObject

	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Dim fSAPT_ID As String
	Public Property SAPT_ID As String
		Get
			Return fSAPT_ID
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SAPT_ID), fSAPT_ID, value)
		End Set
	End Property

	Dim fSIDX_ID As String
	''' <summary>
	''' This string key has no AutoGenerate, so the caller supplies a unique SIDX_ID before commit.
	''' </summary>
	<Key>
	Public Property SIDX_ID As String
		Get
			Return fSIDX_ID
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SIDX_ID), fSIDX_ID, value)
		End Set
	End Property

	Dim fSIDX_CAPTION As String
	<Size(200)>
	Public Property SIDX_CAPTION As String
		Get
			Return fSIDX_CAPTION
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SIDX_CAPTION), fSIDX_CAPTION, value)
		End Set
	End Property

	Dim fSIDX_DESC As String
	<Size(200)>
	Public Property SIDX_DESC As String
		Get
			Return fSIDX_DESC
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SIDX_DESC), fSIDX_DESC, value)
		End Set
	End Property

	Dim fSIDX_ICON As Byte()
	''' <summary>
	''' Size(-1) gives an unlimited column, and MemberDesignTimeVisibility(True) keeps the member
	''' visible in designers.
	''' </summary>
	<Size(-1), MemberDesignTimeVisibility(True)>
	Public Property SIDX_ICON As Byte()
		Get
			Return fSIDX_ICON
		End Get
		Set(value As Byte())
			SetPropertyValue(Of Byte())(NameOf(SIDX_ICON), fSIDX_ICON, value)
		End Set
	End Property

	Dim fSIDX_POSITION As Short
	Public Property SIDX_POSITION As Short
		Get
			Return fSIDX_POSITION
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(SIDX_POSITION), fSIDX_POSITION, value)
		End Set
	End Property

End Class
