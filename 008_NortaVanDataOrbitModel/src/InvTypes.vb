' Persists pairs of a caller-assigned Long OID and an InvType integer through XPO, with no
' defaults or logic of its own.
Imports Microsoft.VisualBasic
Imports System
Imports DevExpress.Xpo

Public Class InvTypes
	Inherits XPLiteObject
	Private fOID As Long
	''' <summary>
	''' A plain Key attribute, so XPO does not generate OID and it must be set before saving.
	''' </summary>
	<Key> _
	Public Property OID() As Long
		Get
			Return fOID
		End Get
		Set(value As Long)
			SetPropertyValue("OID", fOID, value)
		End Set
	End Property
	Private fInvType As Integer
	Public Property InvType() As Integer
		Get
			Return fInvType
		End Get
		Set(value As Integer)
			SetPropertyValue("InvType", fInvType, value)
		End Set
	End Property
	Public Sub New(session As Session)
		MyBase.New(session)
	End Sub
	Public Overrides Sub AfterConstruction()
		MyBase.AfterConstruction()
	End Sub
End Class
