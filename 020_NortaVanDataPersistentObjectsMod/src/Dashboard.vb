' Dashboard stores a description and two byte arrays, Content and Layout, in the Dashboards table.
' This class saves and returns the bytes exactly as given and does not interpret them.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports NortaVan.Data.BaseObjects.Model
Imports NortaVan.Core.General

<Persistent("Dashboards"), oTableCategorie(TableCategorie.Definition)>
Public Class Dashboard
	Inherits GuidBase

       Public Sub New(ByVal session As Session)
           MyBase.New(session)
       End Sub
       Public Overrides Sub AfterConstruction()
           MyBase.AfterConstruction()
       End Sub


	Private fContent As Byte()
	''' <summary>
	''' Size(-1) gives Content an unlimited-length binary column. Layout has no Size attribute, so
	''' it gets XPO's default column size for byte arrays.
	''' </summary>
	<Size(-1), MemberDesignTimeVisibility(True), oColumnRole(FieldRole.Binary)>
	Public Property Content As Byte()
		Get
			Return fContent
		End Get
		Set(value As Byte())
			SetPropertyValue("Content", fContent, value)
		End Set
	End Property

	Private fDescription As String
	Public Property Description As String
		Get
			Return fDescription
		End Get
		Set(value As String)
			SetPropertyValue("Description", fDescription, value)
		End Set
	End Property

	Private fLayout As Byte()
	<MemberDesignTimeVisibility(True)>
	Public Property Layout() As Byte()
		Get
			Return fLayout
		End Get
		Set(value As Byte())
			SetPropertyValue("Layout", fLayout, value)
		End Set
	End Property
End Class
