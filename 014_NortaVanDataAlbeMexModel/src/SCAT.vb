' Maps a row keyed by a generated Guid with a 10-character code, a 50-character description, two
' flags, an owner Guid, an integer step and a Decimal step value. SCD.SCAT_ID stores this key as a
' plain Guid, with no Association behind it.
Imports DevExpress.Xpo

Public Class SCAT
	Inherits XPLiteObject
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
	Dim fSCAT_ID As Guid
	''' <summary>
	''' Key(True) has XPO generate the Guid for a new object, and newid() is the column default for
	''' other inserts.
	''' </summary>
	<Key(True)> <ColumnDbDefaultValue("(newid())")>
	Public Property SCAT_ID As Guid
		Get
			Return fSCAT_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(SCAT_ID), fSCAT_ID, value)
		End Set
	End Property

	Dim fSCAT_CODE As String
	''' <summary>
	''' Size(10) limits the column XPO creates to ten characters.
	''' </summary>
	<Size(10)>
	Public Property SCAT_CODE As String
		Get
			Return fSCAT_CODE
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SCAT_CODE), fSCAT_CODE, value)
		End Set
	End Property

	Dim fSCAT_GRDESC As String
	<Size(50)>
	Public Property SCAT_GRDESC As String
		Get
			Return fSCAT_GRDESC
		End Get
		Set(value As String)
			SetPropertyValue(Of String)(NameOf(SCAT_GRDESC), fSCAT_GRDESC, value)
		End Set
	End Property

	Dim fSCAT_DISCONT As Boolean
	Public Property SCAT_DISCONT As Boolean
		Get
			Return fSCAT_DISCONT
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)(NameOf(SCAT_DISCONT), fSCAT_DISCONT, value)
		End Set
	End Property

	''' <summary>
	''' SCAT_OWNER is a bare Guid with no Association, so XPO neither loads nor checks the owner.
	''' </summary>
	Dim fSCAT_OWNER As Guid
	Public Property SCAT_OWNER As Guid
		Get
			Return fSCAT_OWNER
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(SCAT_OWNER), fSCAT_OWNER, value)
		End Set
	End Property

	Dim fSCAT_STEP As Integer
	Public Property SCAT_STEP As Integer
		Get
			Return fSCAT_STEP
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(SCAT_STEP), fSCAT_STEP, value)
		End Set
	End Property

	Dim fSCAT_STEP_V As Decimal
	Public Property SCAT_STEP_V As Decimal
		Get
			Return fSCAT_STEP_V
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(SCAT_STEP_V), fSCAT_STEP_V, value)
		End Set
	End Property

	''' <summary>
	''' Nothing in this class limits SCAT_DEFAULT to a single row.
	''' </summary>
	Dim fSCAT_DEFAULT As Boolean
	Public Property SCAT_DEFAULT As Boolean
		Get
			Return fSCAT_DEFAULT
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)(NameOf(SCAT_DEFAULT), fSCAT_DEFAULT, value)
		End Set
	End Property

End Class
