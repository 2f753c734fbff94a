' Maps a pair of strings: a caller-assigned SKEY_ID key and a SKEY_KEY value capped at 200
' characters. As an XPCustomObject it gets optimistic locking and deferred deletion.
Imports DevExpress.Xpo

Public Class SKEY
	Inherits XPCustomObject

	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
	Dim fSKEY_ID As String
	<Key>
	Public Property SKEY_ID As String
		Get
			Return fSKEY_ID
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SKEY_ID), fSKEY_ID, value)
		End Set
	End Property


	Dim fSKEY_KEY As String
	<Size(200)>
	Public Property SKEY_KEY As String
		Get
			Return fSKEY_KEY
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SKEY_KEY), fSKEY_KEY, value)
		End Set
	End Property

End Class
