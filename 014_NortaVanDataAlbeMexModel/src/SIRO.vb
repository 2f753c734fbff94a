' Maps the last level of the SAPT, SIDX and SIRO chain: a caller-keyed row that names its SIDX
' parent by string, with an integer type, a caption, a description, icon bytes and a visibility
' flag. As an XPCustomObject it carries optimistic-lock and deferred-deletion columns, so a
' deleted row stays in the table, marked, instead of being removed.
Imports DevExpress.Xpo

Public Class SIRO
	Inherits XPCustomObject

	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Dim fSIDX_ID As String
	Public Property SIDX_ID As String
		Get
			Return fSIDX_ID
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SIDX_ID), fSIDX_ID, value)
		End Set
	End Property

	Dim fSIRO_TYPE As Integer
	''' <summary>
	''' SIRO_TYPE is a plain integer, and no enum limits its values.
	''' </summary>
	Public Property SIRO_TYPE As Integer
		Get
			Return fSIRO_TYPE
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(SIRO_TYPE), fSIRO_TYPE, value)
		End Set
	End Property

	Dim fSIRO_ID As String
	''' <summary>
	''' This string key is set by the caller, and a duplicate SIRO_ID fails when the insert reaches
	''' the database.
	''' </summary>
	<Key>
	Public Property SIRO_ID As String
		Get
			Return fSIRO_ID
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SIRO_ID), fSIRO_ID, value)
		End Set
	End Property

	Dim fSIRO_CAPTION As String
	<Size(200)>
	Public Property SIRO_CAPTION As String
		Get
			Return fSIRO_CAPTION
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SIRO_CAPTION), fSIRO_CAPTION, value)
		End Set
	End Property

	Dim fSIRO_DESC As String
	<Size(200)>
	Public Property SIRO_DESC As String
		Get
			Return fSIRO_DESC
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SIRO_DESC), fSIRO_DESC, value)
		End Set
	End Property

	Dim fSIRO_ICON As Byte()
	''' <summary>
	''' Size(-1) maps the icon bytes to an unlimited column.
	''' </summary>
	<Size(-1), MemberDesignTimeVisibility(True)>
	Public Property SIRO_ICON As Byte()
		Get
			Return fSIRO_ICON
		End Get
		Set(value As Byte())
			SetPropertyValue(Of Byte())(NameOf(SIRO_ICON), fSIRO_ICON, value)
		End Set
	End Property

	Dim fSIRO_VISIBLE As Boolean
	''' <summary>
	''' Boolean defaults to False on a new object.
	''' </summary>
	Public Property SIRO_VISIBLE As Boolean
		Get
			Return fSIRO_VISIBLE
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)(NameOf(SIRO_VISIBLE), fSIRO_VISIBLE, value)
		End Set
	End Property

End Class
