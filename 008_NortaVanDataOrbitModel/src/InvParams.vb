' Persists one row of the InvParams table through XPO. Every property keeps its value in a private
' backing field and assigns it through SetPropertyValue, so the owning Session tracks the change
' and writes it on the next commit. The database supplies ID. The other columns get only zero or
' single-space defaults in the schema XPO creates. Nothing here validates or derives a value.
Imports Microsoft.VisualBasic
Imports System
Imports DevExpress.Xpo

Public Class InvParams
	Inherits XPLiteObject
	Private fID As Integer
	<Key(True)> _
	Public Property ID() As Integer
		Get
			Return fID
		End Get
		Set(value As Integer)
			SetPropertyValue("ID", fID, value)
		End Set
	End Property
	Private fInvType As Integer
	<ColumnDbDefaultValue("(0)")> _
	Public Property InvType() As Integer
		Get
			Return fInvType
		End Get
		Set(value As Integer)
			SetPropertyValue("InvType", fInvType, value)
		End Set
	End Property
	Private fFlagKepyo As Boolean
	<ColumnDbDefaultValue("(0)")> _
	Public Property FlagKepyo() As Boolean
		Get
			Return fFlagKepyo
		End Get
		Set(value As Boolean)
			SetPropertyValue("FlagKepyo", fFlagKepyo, value)
		End Set
	End Property
	Private fLogarTam As String
	''' <summary>
	''' Size(20) and the ' ' default shape only the column XPO creates. The setter neither trims nor
	''' pads, and an object built in code starts with Nothing, not a space.
	''' </summary>
	<Size(20), ColumnDbDefaultValue("(' ')")> _
	Public Property LogarTam() As String
		Get
			Return fLogarTam
		End Get
		Set(value As String)
			SetPropertyValue("LogarTam", fLogarTam, value)
		End Set
	End Property
	Private fLogarFPA As String
	<Size(20), ColumnDbDefaultValue("(' ')")> _
	Public Property LogarFPA() As String
		Get
			Return fLogarFPA
		End Get
		Set(value As String)
			SetPropertyValue("LogarFPA", fLogarFPA, value)
		End Set
	End Property
	Private fLogarPol As String
	<Size(20), ColumnDbDefaultValue("(' ')")> _
	Public Property LogarPol() As String
		Get
			Return fLogarPol
		End Get
		Set(value As String)
			SetPropertyValue("LogarPol", fLogarPol, value)
		End Set
	End Property
	Private fLogarPel As String
	<Size(20), ColumnDbDefaultValue("(' ')")> _
	Public Property LogarPel() As String
		Get
			Return fLogarPel
		End Get
		Set(value As String)
			SetPropertyValue("LogarPel", fLogarPel, value)
		End Set
	End Property
	Private fInvLogCode As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property InvLogCode() As Decimal
		Get
			Return fInvLogCode
		End Get
		Set(value As Decimal)
			SetPropertyValue("InvLogCode", fInvLogCode, value)
		End Set
	End Property
	Private fAitiologia As String
	<Size(40), ColumnDbDefaultValue("(' ')")> _
	Public Property Aitiologia() As String
		Get
			Return fAitiologia
		End Get
		Set(value As String)
			SetPropertyValue("Aitiologia", fAitiologia, value)
		End Set
	End Property
	Private fInvLogCod2 As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property InvLogCod2() As Decimal
		Get
			Return fInvLogCod2
		End Get
		Set(value As Decimal)
			SetPropertyValue("InvLogCod2", fInvLogCod2, value)
		End Set
	End Property
	''' <summary>
	''' XPO uses this constructor when it loads rows, and new rows must be built with it so the
	''' object belongs to a Session.
	''' </summary>
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
End Class
