' CustomColumns stores pairs of a table name and a roles text. It has no Persistent attribute, so
' it maps to a table named after the class, and renaming the class changes the table it uses.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<oTableCategorie(TableCategorie.Settings)>
Public Class CustomColumns
	Inherits Auxiliary

       Public Sub New(ByVal session As Session)
           MyBase.New(session)
       End Sub
       Public Overrides Sub AfterConstruction()
           MyBase.AfterConstruction()
       End Sub


	Private fTable As String
	Public Property Table As String
		Get
			Return fTable
		End Get
		Set(value As String)
			SetPropertyValue("Table", fTable, value)
		End Set
	End Property

	Private fRoles As String
	Public Property Roles As String
		Get
			Return fRoles
		End Get
		Set(value As String)
			SetPropertyValue("Roles", fRoles, value)
		End Set
	End Property
End Class
