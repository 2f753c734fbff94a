' Maps one table row to an XPO persistent object keyed by a generated Guid, with a further Guid
' column, a 50-character text column and two Boolean flags.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

<OptimisticLocking(False)> _
Public Class COL
	Inherits XPCustomObject

	Private fCNT_ID As Guid
	Public Property CNT_ID As Guid
		Get
			Return fCNT_ID
		End Get
		Set(value As Guid)
			' Property names are passed here as string literals, so renaming a property means
			' changing its string too, or change notifications carry the old name.
			SetPropertyValue(Of Guid)("CNT_ID", fCNT_ID, value)
		End Set
	End Property

	Private fCOL_ID As Guid
	''' <summary>
	''' The key need not be the first declared property, because XPO finds it by this attribute.
	''' </summary>
	<Key(True)> _
	<ColumnDbDefaultValue("(newid())")> _
	Public Property COL_ID As Guid
		Get
			Return fCOL_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("COL_ID", fCOL_ID, value)
		End Set
	End Property

	Private fCOL_GRDESC As String
	<Size(50)> _
	Public Property COL_GRDESC As String
		Get
			Return fCOL_GRDESC
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("COL_GRDESC", fCOL_GRDESC, value)
		End Set
	End Property

	''' <summary>
	''' A new object saves False here unless the flag is set first.
	''' </summary>
	Private fCOL_ACTIVE As Boolean
	Public Property COL_ACTIVE As Boolean
		Get
			Return fCOL_ACTIVE
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("COL_ACTIVE", fCOL_ACTIVE, value)
		End Set
	End Property

	Private fCOL_DEFAULT As Boolean
	Public Property COL_DEFAULT As Boolean
		Get
			Return fCOL_DEFAULT
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("COL_DEFAULT", fCOL_DEFAULT, value)
		End Set
	End Property

	Public Sub New(session As Session)
		MyBase.New(session)
		' This constructor is used when an object is loaded from a persistent storage.
		' Do not place any code here.

	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
		' Place here your initialization code.

	End Sub
End Class
