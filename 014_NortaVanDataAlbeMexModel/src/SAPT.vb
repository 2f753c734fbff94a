' Maps a row with a caller-chosen string key, a caption, a description, icon bytes and a short
' position, and SIDX.SAPT_ID holds this key as a plain string. As an XPCustomObject it also gets
' XPO's optimistic-lock and deferred-deletion columns, so a stale concurrent save fails and a
' delete only marks the row.
Imports DevExpress.Xpo

Public Class SAPT
	Inherits XPCustomObject

	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Dim fSAPT_ID As String
	''' <summary>
	''' This key has no AutoGenerate, so SAPT_ID must be given a unique value before commit.
	''' </summary>
	<Key>
	Public Property SAPT_ID As String
		Get
			Return fSAPT_ID
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SAPT_ID), fSAPT_ID, value)
		End Set
	End Property


	Dim fSAPT_CAPTION As String
	<Size(200)>
	Public Property SAPT_CAPTION As String
		Get
			Return fSAPT_CAPTION
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SAPT_CAPTION), fSAPT_CAPTION, value)
		End Set
	End Property

	Dim fSAPT_DESC As String
	<Size(200)>
	Public Property SAPT_DESC As String
		Get
			Return fSAPT_DESC
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SAPT_DESC), fSAPT_DESC, value)
		End Set
	End Property

	Dim fSAPT_ICON As Byte()
	''' <summary>
	''' Size(-1) makes the column unlimited, so icons of any length fit.
	''' </summary>
	<Size(-1), MemberDesignTimeVisibility(True)>
	Public Property SAPT_ICON As Byte()
		Get
			Return fSAPT_ICON
		End Get
		Set(value As Byte())
			SetPropertyValue(Of Byte())(NameOf(SAPT_ICON), fSAPT_ICON, value)
		End Set
	End Property

	Dim fSAPT_POSITION As Short
	Public Property SAPT_POSITION As Short
		Get
			Return fSAPT_POSITION
		End Get
		Set(value As Short)
			SetPropertyValue(Of Short)(NameOf(SAPT_POSITION), fSAPT_POSITION, value)
		End Set
	End Property

End Class
