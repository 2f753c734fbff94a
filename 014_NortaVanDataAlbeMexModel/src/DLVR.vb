' Maps one table row to an XPO persistent object with a generated Guid key, two 150-character text
' columns, a default flag and unlimited icon text. Setters call SetPropertyValue so XPO tracks
' changes.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' There is no lock column, so XPO does not detect concurrent edits. Deletes still follow
''' XPCustomObject's deferred deletion rather than removing the row at once.
''' </summary>
<OptimisticLocking(False)> _
Public Class DLVR
	Inherits XPCustomObject

	Private fDLVR_ID As Guid
	<Key(True)> _
	<ColumnDbDefaultValue("(newid())")> _
	Public Property DLVR_ID As Guid
		Get
			Return fDLVR_ID
		End Get
		Set(value As Guid)
			SetPropertyValue(Of Guid)("DLVR_ID", fDLVR_ID, value)
		End Set
	End Property

	Private fDLVR_GRDESC As String
	<Size(150)> _
	Public Property DLVR_GRDESC As String
		Get
			Return fDLVR_GRDESC
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("DLVR_GRDESC", fDLVR_GRDESC, value)
		End Set
	End Property

	Private fDLVR_DEFAULT As Boolean
	''' <summary>
	''' This is a stored flag only, and nothing here stops several rows holding True.
	''' </summary>
	Public Property DLVR_DEFAULT As Boolean
		Get
			Return fDLVR_DEFAULT
		End Get
		Set(value As Boolean)
			SetPropertyValue(Of Boolean)("DLVR_DEFAULT", fDLVR_DEFAULT, value)
		End Set
	End Property

	Private fDLVR_DESC As String
	<Size(150)> _
	Public Property DLVR_DESC As String
		Get
			Return fDLVR_DESC
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("DLVR_DESC", fDLVR_DESC, value)
		End Set
	End Property

	Private fDLVR_ICON As String
	''' <summary>
	''' Unlimited size removes any length cap on this text.
	''' </summary>
	<Size(SizeAttribute.Unlimited)> _
	Public Property DLVR_ICON As String
		Get
			Return fDLVR_ICON
		End Get
		Set(value As String)
			SetPropertyValue(Of String)("DLVR_ICON", fDLVR_ICON, value)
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
