' SipLog is a Log kind in the SipLogs table that records a VoipAccount reference and free-text
' Content. Content has no Size attribute, so it gets XPO's default string column length rather
' than unlimited text.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("SipLogs")> _
<oTableCategorie(TableCategorie.Logs, True)> _
Public Class SipLog
	Inherits Log

	Sub New(ByVal session As DevExpress.Xpo.Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub

	Private fAccount As VoipAccount
	Public Property Account() As VoipAccount
		Get
			Return Me.fAccount
		End Get
		Set(ByVal value As VoipAccount)
			SetPropertyValue("Account", fAccount, value)
		End Set
	End Property

	Private fContent As String
	Public Property Content() As String
		Get
			Return Me.fContent
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Content", fContent, value)
		End Set
	End Property
End Class
