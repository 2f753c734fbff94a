' Persists one row of the Num table through XPO. The row holds an identity ID, an integer SeiraID,
' twenty-three Decimal columns, eight 65-character text fields, two integers LptIDA and LptIDB, an
' Inactive flag and a 300-character comment. Every property pairs a private field with a
' SetPropertyValue setter, so the Session tracks changes field by field and commits them together.
' No value is computed or cross-checked here. Any relation between the decimal columns is left to
' the code that sets them.
Imports Microsoft.VisualBasic
Imports System
Imports DevExpress.Xpo

Public Class Num
	Inherits XPLiteObject
	Private fID As Integer
	''' <summary>
	''' The database assigns ID on insert, so a newly built object reports 0 until its Session
	''' commits.
	''' </summary>
	<Key(True)> _
	Public Property ID() As Integer
		Get
			Return fID
		End Get
		Set(value As Integer)
			SetPropertyValue("ID", fID, value)
		End Set
	End Property
	''' <summary>
	''' XPO treats SeiraID as a plain number: it creates no foreign key for it and loads no related
	''' object from it.
	''' </summary>
	Private fSeiraID As Integer
	<ColumnDbDefaultValue("(0)")> _
	Public Property SeiraID() As Integer
		Get
			Return fSeiraID
		End Get
		Set(value As Integer)
			SetPropertyValue("SeiraID", fSeiraID, value)
		End Set
	End Property
	Private fDA_Paral As Decimal
	''' <summary>
	''' Decimal keeps exact base-10 values, so 0.1 plus 0.2 gives exactly 0.3, unlike Double. The
	''' schema default of 0 matches the in-memory default of a new object.
	''' </summary>
	<ColumnDbDefaultValue("(0)")> _
	Public Property DA_Paral() As Decimal
		Get
			Return fDA_Paral
		End Get
		Set(value As Decimal)
			' SetPropertyValue compares old and new values, and Decimal compares by value, so
			' assigning 5.00 over 5 is seen as no change and the object stays unmodified.
			SetPropertyValue("DA_Paral", fDA_Paral, value)
		End Set
	End Property
	Private fDA_Parad As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property DA_Parad() As Decimal
		Get
			Return fDA_Parad
		End Get
		Set(value As Decimal)
			SetPropertyValue("DA_Parad", fDA_Parad, value)
		End Set
	End Property
	Private fAPY As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property APY() As Decimal
		Get
			Return fAPY
		End Get
		Set(value As Decimal)
			SetPropertyValue("APY", fAPY, value)
		End Set
	End Property
	Private fTPY As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property TPY() As Decimal
		Get
			Return fTPY
		End Get
		Set(value As Decimal)
			SetPropertyValue("TPY", fTPY, value)
		End Set
	End Property
	Private fDA_APY As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property DA_APY() As Decimal
		Get
			Return fDA_APY
		End Get
		Set(value As Decimal)
			SetPropertyValue("DA_APY", fDA_APY, value)
		End Set
	End Property
	Private fDA_TPY As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property DA_TPY() As Decimal
		Get
			Return fDA_TPY
		End Get
		Set(value As Decimal)
			SetPropertyValue("DA_TPY", fDA_TPY, value)
		End Set
	End Property
	Private fPT As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property PT() As Decimal
		Get
			Return fPT
		End Get
		Set(value As Decimal)
			SetPropertyValue("PT", fPT, value)
		End Set
	End Property
	Private fPT_Ekpt As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property PT_Ekpt() As Decimal
		Get
			Return fPT_Ekpt
		End Get
		Set(value As Decimal)
			SetPropertyValue("PT_Ekpt", fPT_Ekpt, value)
		End Set
	End Property
	Private fNotes1 As String
	''' <summary>
	''' Size(65) sets only the width of the column XPO creates. The setter does not check length, so
	''' a 66-character note reaches the database unshortened, and the provider decides the outcome.
	''' </summary>
	<Size(65), ColumnDbDefaultValue("(' ')")> _
	Public Property Notes1() As String
		Get
			Return fNotes1
		End Get
		Set(value As String)
			SetPropertyValue("Notes1", fNotes1, value)
		End Set
	End Property
	Private fNotes2 As String
	<Size(65), ColumnDbDefaultValue("(' ')")> _
	Public Property Notes2() As String
		Get
			Return fNotes2
		End Get
		Set(value As String)
			SetPropertyValue("Notes2", fNotes2, value)
		End Set
	End Property
	Private fEisToposAp As String
	<Size(65), ColumnDbDefaultValue("(' ')")> _
	Public Property EisToposAp() As String
		Get
			Return fEisToposAp
		End Get
		Set(value As String)
			SetPropertyValue("EisToposAp", fEisToposAp, value)
		End Set
	End Property
	Private fEisToposPr As String
	<Size(65), ColumnDbDefaultValue("(' ')")> _
	Public Property EisToposPr() As String
		Get
			Return fEisToposPr
		End Get
		Set(value As String)
			SetPropertyValue("EisToposPr", fEisToposPr, value)
		End Set
	End Property
	Private fEisSkopDia As String
	<Size(65), ColumnDbDefaultValue("(' ')")> _
	Public Property EisSkopDia() As String
		Get
			Return fEisSkopDia
		End Get
		Set(value As String)
			SetPropertyValue("EisSkopDia", fEisSkopDia, value)
		End Set
	End Property
	Private fExaToposAp As String
	<Size(65), ColumnDbDefaultValue("(' ')")> _
	Public Property ExaToposAp() As String
		Get
			Return fExaToposAp
		End Get
		Set(value As String)
			SetPropertyValue("ExaToposAp", fExaToposAp, value)
		End Set
	End Property
	Private fExaToposPr As String
	<Size(65), ColumnDbDefaultValue("(' ')")> _
	Public Property ExaToposPr() As String
		Get
			Return fExaToposPr
		End Get
		Set(value As String)
			SetPropertyValue("ExaToposPr", fExaToposPr, value)
		End Set
	End Property
	Private fExaSkopDia As String
	<Size(65), ColumnDbDefaultValue("(' ')")> _
	Public Property ExaSkopDia() As String
		Get
			Return fExaSkopDia
		End Get
		Set(value As String)
			SetPropertyValue("ExaSkopDia", fExaSkopDia, value)
		End Set
	End Property
	''' <summary>
	''' DefaultPar is an Integer, not a Boolean, and nothing here limits which values it may take.
	''' </summary>
	Private fDefaultPar As Integer
	<ColumnDbDefaultValue("(0)")> _
	Public Property DefaultPar() As Integer
		Get
			Return fDefaultPar
		End Get
		Set(value As Integer)
			SetPropertyValue("DefaultPar", fDefaultPar, value)
		End Set
	End Property
	Private fAKY As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property AKY() As Decimal
		Get
			Return fAKY
		End Get
		Set(value As Decimal)
			SetPropertyValue("AKY", fAKY, value)
		End Set
	End Property
	Private fDA_TP As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property DA_TP() As Decimal
		Get
			Return fDA_TP
		End Get
		Set(value As Decimal)
			SetPropertyValue("DA_TP", fDA_TP, value)
		End Set
	End Property
	Private fLptIDA As Integer
	''' <summary>
	''' LptIDA and LptIDB are independent integers. XPO enforces no link between them or to another
	''' table.
	''' </summary>
	<ColumnDbDefaultValue("(0)")> _
	Public Property LptIDA() As Integer
		Get
			Return fLptIDA
		End Get
		Set(value As Integer)
			SetPropertyValue("LptIDA", fLptIDA, value)
		End Set
	End Property
	Private fLptIDB As Integer
	<ColumnDbDefaultValue("(0)")> _
	Public Property LptIDB() As Integer
		Get
			Return fLptIDB
		End Get
		Set(value As Integer)
			SetPropertyValue("LptIDB", fLptIDB, value)
		End Set
	End Property
	Private fAMP As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property AMP() As Decimal
		Get
			Return fAMP
		End Get
		Set(value As Decimal)
			SetPropertyValue("AMP", fAMP, value)
		End Set
	End Property
	Private fAM As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property AM() As Decimal
		Get
			Return fAM
		End Get
		Set(value As Decimal)
			SetPropertyValue("AM", fAM, value)
		End Set
	End Property
	Private fALS As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property ALS() As Decimal
		Get
			Return fALS
		End Get
		Set(value As Decimal)
			SetPropertyValue("ALS", fALS, value)
		End Set
	End Property
	Private fTIM As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property TIM() As Decimal
		Get
			Return fTIM
		End Get
		Set(value As Decimal)
			SetPropertyValue("TIM", fTIM, value)
		End Set
	End Property
	Private fAELS As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property AELS() As Decimal
		Get
			Return fAELS
		End Get
		Set(value As Decimal)
			SetPropertyValue("AELS", fAELS, value)
		End Set
	End Property
	Private fPIS As Decimal
	<ColumnDbDefaultValue("(0)")> _
	Public Property PIS() As Decimal
		Get
			Return fPIS
		End Get
		Set(value As Decimal)
			SetPropertyValue("PIS", fPIS, value)
		End Set
	End Property
	Private fALSAM As Decimal
	''' <summary>
	''' The numeric and flag columns from here to the end use the "((0))" default text, which the
	''' schema receives as written and which yields zero just as "(0)" does above.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property ALSAM() As Decimal
		Get
			Return fALSAM
		End Get
		Set(value As Decimal)
			SetPropertyValue("ALSAM", fALSAM, value)
		End Set
	End Property
	Private fTIMAM As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property TIMAM() As Decimal
		Get
			Return fTIMAM
		End Get
		Set(value As Decimal)
			SetPropertyValue("TIMAM", fTIMAM, value)
		End Set
	End Property
	Private fTPE As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property TPE() As Decimal
		Get
			Return fTPE
		End Get
		Set(value As Decimal)
			SetPropertyValue("TPE", fTPE, value)
		End Set
	End Property
	Private fTPP As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property TPP() As Decimal
		Get
			Return fTPP
		End Get
		Set(value As Decimal)
			SetPropertyValue("TPP", fTPP, value)
		End Set
	End Property
	Private fALPE As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property ALPE() As Decimal
		Get
			Return fALPE
		End Get
		Set(value As Decimal)
			SetPropertyValue("ALPE", fALPE, value)
		End Set
	End Property
	Private fALPP As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property ALPP() As Decimal
		Get
			Return fALPP
		End Get
		Set(value As Decimal)
			SetPropertyValue("ALPP", fALPP, value)
		End Set
	End Property
	Private fInactive As Boolean
	''' <summary>
	''' Inactive starts as False both in a new object and in the schema default, so a saved row is
	''' not inactive unless a caller sets it.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property Inactive() As Boolean
		Get
			Return fInactive
		End Get
		Set(value As Boolean)
			SetPropertyValue("Inactive", fInactive, value)
		End Set
	End Property
	Private fComments As String
	''' <summary>
	''' At 300 characters this is wider than the 65-character text fields above, but it is still a
	''' bounded column, unlike unlimited text.
	''' </summary>
	<Size(300), ColumnDbDefaultValue("(' ')")> _
	Public Property Comments() As String
		Get
			Return fComments
		End Get
		Set(value As String)
			SetPropertyValue("Comments", fComments, value)
		End Set
	End Property
	Private fSAP As Decimal
	<ColumnDbDefaultValue("((0))")> _
	Public Property SAP() As Decimal
		Get
			Return fSAP
		End Get
		Set(value As Decimal)
			SetPropertyValue("SAP", fSAP, value)
		End Set
	End Property
	''' <summary>
	''' Loading and saving go through the Session given here, whose commit writes this object.
	''' </summary>
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	''' <summary>
	''' Runs for objects created in code, not for loaded ones. It sets nothing, so every Decimal
	''' starts at 0 and every string at Nothing.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
End Class
