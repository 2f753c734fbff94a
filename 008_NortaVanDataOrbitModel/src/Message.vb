' Persists message rows through XPO, mapping date, time, read, delete, memo and link columns onto
' properties. Each property writes through SetPropertyValue, so the Session records the change.
' Each moment is split into a DateTime column and a separate five-character time string. The two
' halves are set independently, and nothing here keeps them consistent. The key comes from the
' database, and the other columns carry schema defaults of zero or a single space.
Imports Microsoft.VisualBasic
Imports System
Imports DevExpress.Xpo

Public Class Message
	Inherits XPLiteObject
	Private fMId1 As Integer
	''' <summary>
	''' Persistent("MId") maps this property to the column MId. XPO criteria still name MId1, while
	''' raw SQL must use MId, and the string passed to SetPropertyValue must stay the property name.
	''' </summary>
	<Key(True), Persistent("MId")> _
	Public Property MId1() As Integer
		Get
			Return fMId1
		End Get
		Set(value As Integer)
			SetPropertyValue("MId1", fMId1, value)
		End Set
	End Property
	''' <summary>
	''' There is no default attribute, so a new object holds DateTime.MinValue here until a caller
	''' assigns a date.
	''' </summary>
	Private fMDate As DateTime
	Public Property MDate() As DateTime
		Get
			Return fMDate
		End Get
		Set(value As DateTime)
			SetPropertyValue("MDate", fMDate, value)
		End Set
	End Property
	Private fMTime As String
	''' <summary>
	''' Size(5) fits a clock time such as 14:30 exactly. A value with seconds, like 14:30:05, is
	''' wider than the column, and the setter does not shorten it.
	''' </summary>
	<Size(5), ColumnDbDefaultValue("(' ')")> _
	Public Property MTime() As String
		Get
			Return fMTime
		End Get
		Set(value As String)
			SetPropertyValue("MTime", fMTime, value)
		End Set
	End Property
	Private fMAlarmD As DateTime
	Public Property MAlarmD() As DateTime
		Get
			Return fMAlarmD
		End Get
		Set(value As DateTime)
			SetPropertyValue("MAlarmD", fMAlarmD, value)
		End Set
	End Property
	Private fMAlarmT As String
	<Size(5), ColumnDbDefaultValue("(' ')")> _
	Public Property MAlarmT() As String
		Get
			Return fMAlarmT
		End Get
		Set(value As String)
			SetPropertyValue("MAlarmT", fMAlarmT, value)
		End Set
	End Property
	Private fMApSales As Integer
	<ColumnDbDefaultValue("(0)")> _
	Public Property MApSales() As Integer
		Get
			Return fMApSales
		End Get
		Set(value As Integer)
			SetPropertyValue("MApSales", fMApSales, value)
		End Set
	End Property
	Private fMPrSales As Integer
	<ColumnDbDefaultValue("(0)")> _
	Public Property MPrSales() As Integer
		Get
			Return fMPrSales
		End Get
		Set(value As Integer)
			SetPropertyValue("MPrSales", fMPrSales, value)
		End Set
	End Property
	Private fMAttach As String
	<Size(200), ColumnDbDefaultValue("(' ')")> _
	Public Property MAttach() As String
		Get
			Return fMAttach
		End Get
		Set(value As String)
			SetPropertyValue("MAttach", fMAttach, value)
		End Set
	End Property
	Private fMComm As String
	<Size(300), ColumnDbDefaultValue("(' ')")> _
	Public Property MComm() As String
		Get
			Return fMComm
		End Get
		Set(value As String)
			SetPropertyValue("MComm", fMComm, value)
		End Set
	End Property
	Private fMHasMemo As Boolean
	<ColumnDbDefaultValue("(0)")> _
	Public Property MHasMemo() As Boolean
		Get
			Return fMHasMemo
		End Get
		Set(value As Boolean)
			SetPropertyValue("MHasMemo", fMHasMemo, value)
		End Set
	End Property
	Private fMMemo As String
	''' <summary>
	''' SizeAttribute.Unlimited maps to the provider's large text type, so the memo has no schema
	''' length limit, unlike the 300-character MComm.
	''' </summary>
	<Size(SizeAttribute.Unlimited), ColumnDbDefaultValue("(' ')")> _
	Public Property MMemo() As String
		Get
			Return fMMemo
		End Get
		Set(value As String)
			SetPropertyValue("MMemo", fMMemo, value)
		End Set
	End Property
	Private fMRead As Char
	''' <summary>
	''' A single Char with a space default in the schema. Assigning the character it already holds
	''' is treated as no change by SetPropertyValue.
	''' </summary>
	<ColumnDbDefaultValue("(' ')")> _
	Public Property MRead() As Char
		Get
			Return fMRead
		End Get
		Set(value As Char)
			SetPropertyValue("MRead", fMRead, value)
		End Set
	End Property
	Private fMKeepSent As Boolean
	<ColumnDbDefaultValue("(0)")> _
	Public Property MKeepSent() As Boolean
		Get
			Return fMKeepSent
		End Get
		Set(value As Boolean)
			SetPropertyValue("MKeepSent", fMKeepSent, value)
		End Set
	End Property
	Private fMReadD As DateTime
	Public Property MReadD() As DateTime
		Get
			Return fMReadD
		End Get
		Set(value As DateTime)
			SetPropertyValue("MReadD", fMReadD, value)
		End Set
	End Property
	Private fMReadT As String
	<Size(5), ColumnDbDefaultValue("(' ')")> _
	Public Property MReadT() As String
		Get
			Return fMReadT
		End Get
		Set(value As String)
			SetPropertyValue("MReadT", fMReadT, value)
		End Set
	End Property
	Private fMDeleteD As DateTime
	Public Property MDeleteD() As DateTime
		Get
			Return fMDeleteD
		End Get
		Set(value As DateTime)
			SetPropertyValue("MDeleteD", fMDeleteD, value)
		End Set
	End Property
	Private fMDeleteT As String
	<Size(5), ColumnDbDefaultValue("(' ')")> _
	Public Property MDeleteT() As String
		Get
			Return fMDeleteT
		End Get
		Set(value As String)
			SetPropertyValue("MDeleteT", fMDeleteT, value)
		End Set
	End Property
	Private fMCCMemo As String
	<Size(SizeAttribute.Unlimited), ColumnDbDefaultValue("(' ')")> _
	Public Property MCCMemo() As String
		Get
			Return fMCCMemo
		End Get
		Set(value As String)
			SetPropertyValue("MCCMemo", fMCCMemo, value)
		End Set
	End Property
	Private fMCCMemoID As String
	<Size(SizeAttribute.Unlimited), ColumnDbDefaultValue("(' ')")> _
	Public Property MCCMemoID() As String
		Get
			Return fMCCMemoID
		End Get
		Set(value As String)
			SetPropertyValue("MCCMemoID", fMCCMemoID, value)
		End Set
	End Property
	Private fMCCHasMany As Boolean
	<ColumnDbDefaultValue("(0)")> _
	Public Property MCCHasMany() As Boolean
		Get
			Return fMCCHasMany
		End Get
		Set(value As Boolean)
			SetPropertyValue("MCCHasMany", fMCCHasMany, value)
		End Set
	End Property
	Private fMAjendaID As Integer
	''' <summary>
	''' From here on the default text is "((0))" rather than "(0)". XPO places the text unchanged
	''' into the column definition, and both give a zero default.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property MAjendaID() As Integer
		Get
			Return fMAjendaID
		End Get
		Set(value As Integer)
			SetPropertyValue("MAjendaID", fMAjendaID, value)
		End Set
	End Property
	Private fMPending As Boolean
	<ColumnDbDefaultValue("((0))")> _
	Public Property MPending() As Boolean
		Get
			Return fMPending
		End Get
		Set(value As Boolean)
			SetPropertyValue("MPending", fMPending, value)
		End Set
	End Property
	Private fLinkID As Integer
	''' <summary>
	''' LinkID and LinkRecID are plain integers with no XPO association, so XPO loads no related
	''' object from them and creates no foreign key.
	''' </summary>
	<ColumnDbDefaultValue("((0))")> _
	Public Property LinkID() As Integer
		Get
			Return fLinkID
		End Get
		Set(value As Integer)
			SetPropertyValue("LinkID", fLinkID, value)
		End Set
	End Property
	Private fLinkRecID As Integer
	<ColumnDbDefaultValue("((0))")> _
	Public Property LinkRecID() As Integer
		Get
			Return fLinkRecID
		End Get
		Set(value As Integer)
			SetPropertyValue("LinkRecID", fLinkRecID, value)
		End Set
	End Property
	Private fMArchived As Boolean
	<ColumnDbDefaultValue("((0))")> _
	Public Property MArchived() As Boolean
		Get
			Return fMArchived
		End Get
		Set(value As Boolean)
			SetPropertyValue("MArchived", fMArchived, value)
		End Set
	End Property
	''' <summary>
	''' The object is bound to the Session passed here, and that Session's commit is what writes it.
	''' </summary>
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	''' <summary>
	''' XPO calls AfterConstruction for objects created in code, not for loaded ones. Since it sets
	''' nothing, new messages keep the .NET defaults (0, False, Nothing, MinValue) rather than the
	''' schema defaults.
	''' </summary>
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
End Class
