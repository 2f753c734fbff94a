' SignLog is a Log kind that MapInheritance OwnTable keeps in its own SignLogs table. Its own
' fields live there, while inherited Log fields stay with the base mapping. It records a port, a
' related invoice, the invoice type as text, unlimited sign text, a status and an unlimited
' result.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("SignLogs")> _
<oTableCategorie(TableCategorie.Logs, True)> _
<oEntryMethod(EntryMethod.Calculated)> _
<MapInheritance(MapInheritanceType.OwnTable)> _
Public Class SignLog
	Inherits Log

	Sub New(ByVal session As DevExpress.Xpo.Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Private fPort As String
	Public Property Port() As String
		Get
			Return Me.fPort
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Port", Me.fPort, value)
		End Set
	End Property

	Private fInvoice As Invoice
	''' <summary>
	''' XPO matches this reference with its collection end through the association name, so the
	''' string must stay identical on both sides. Assigning an invoice here also adds this log to
	''' that invoice's collection.
	''' </summary>
	<DevExpress.Xpo.Association("SignLogReferencesInvoice")>
	Property Invoice() As Invoice
		Get
			Return Me.fInvoice
		End Get
		Set(ByVal value As Invoice)
			SetPropertyValue("Invoice", Me.fInvoice, value)
		End Set
	End Property

	Private fInvoiceType As String
	Property InvoiceType() As String
		Get
			Return Me.fInvoiceType
		End Get
		Set(ByVal value As String)
			SetPropertyValue("InvoiceType", Me.fInvoiceType, value)
		End Set
	End Property

	Private fSignText As String
	<DevExpress.Xpo.Size(-1)>
	<oColumnRole(FieldRole.Comments)>
	Property SignText() As String
		Get
			Return Me.fSignText
		End Get
		Set(ByVal value As String)
			SetPropertyValue("SignText", Me.fSignText, value)
		End Set
	End Property

	Private fStatus As String
	Property Status() As String
		Get
			Return Me.fStatus
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Status", Me.fStatus, value)
		End Set
	End Property

	Private fResult As String
	<DevExpress.Xpo.Size(-1)>
	Property Result() As String
		Get
			Return Me.fResult
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Result", Me.fResult, value)
		End Set
	End Property

End Class
