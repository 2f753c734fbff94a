' Maps a row keyed by a generated Guid that ties a SCAT_ID, a GCAT_ID and a CNT_ID Guid to an
' integer TRTP_ID, an integer MTRL_STEP and a Decimal MTRL_SV. All the links are bare values
' without Association attributes, and no index is declared, so two rows may hold the same
' combination.
Imports DevExpress.Xpo

Public Class SCD
	Inherits XPLiteObject
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
	Dim fSCAT_ID As Guid
	Public Property SCAT_ID As Guid
		Get
			Return fSCAT_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(SCAT_ID), fSCAT_ID, value)
		End Set
	End Property

	Dim fGCAT_ID As Guid
	Public Property GCAT_ID As Guid
		Get
			Return fGCAT_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(GCAT_ID), fGCAT_ID, value)
		End Set
	End Property

	Dim fSCD_ID As Guid
	''' <summary>
	''' Key(True) has XPO generate this Guid for a new object, and the newid() default covers
	''' inserts made outside XPO.
	''' </summary>
	<Key(True)> <ColumnDbDefaultValue("(newid())")>
	Public Property SCD_ID As Guid
		Get
			Return fSCD_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(SCD_ID), fSCD_ID, value)
		End Set
	End Property

	Dim fTRTP_ID As Integer
	Public Property TRTP_ID As Integer
		Get
			Return fTRTP_ID
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(TRTP_ID), fTRTP_ID, value)
		End Set
	End Property

	''' <summary>
	''' CNT_ID is a Guid here but an Integer in SDC, so the two values cannot be compared directly.
	''' </summary>
	Dim fCNT_ID As Guid
	Public Property CNT_ID As Guid
		Get
			Return fCNT_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)(NameOf(CNT_ID), fCNT_ID, value)
		End Set
	End Property

	Dim fMTRL_STEP As Integer
	Public Property MTRL_STEP As Integer
		Get
			Return fMTRL_STEP
		End Get
		Set(value As Integer)
			SetPropertyValue(Of Integer)(NameOf(MTRL_STEP), fMTRL_STEP, value)
		End Set
	End Property

	Dim fMTRL_SV As Decimal
	Public Property MTRL_SV As Decimal
		Get
			Return fMTRL_SV
		End Get
		Set(value As Decimal)
			SetPropertyValue(Of Decimal)(NameOf(MTRL_SV), fMTRL_SV, value)
		End Set
	End Property

End Class
