' CustomField stores one extra field definition, made of a table name, a type name and a caption,
' as plain strings in the CustomFields table. Nothing here checks them against real tables or
' types.
Imports DevExpress.Xpo
Imports NortaVan.Core.General

<Persistent("CustomFields")>
<oTableCategorie(TableCategorie.Definition)>
Public Class CustomField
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

	Private fType As String
	''' <summary>
	''' The brackets allow a property named Type. The member name passed to SetPropertyValue is
	''' still "Type".
	''' </summary>
	Public Property [Type] As String
		Get
			Return fType
		End Get
		Set(value As String)
			SetPropertyValue("Type", fType, value)
		End Set
	End Property

	Private fCaption As String
	Public Property Caption As String
		Get
			Return fCaption
		End Get
		Set(value As String)
			SetPropertyValue("Caption", fCaption, value)
		End Set
	End Property
End Class
