' Shipment is a picking-list record in Shipments that ties a Route and a Day to a comma-separated
' Items string. Pieces and ItemList are computed from that string on each read and never stored.
Imports DevExpress.Xpo
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model

<Persistent("Shipments")> _
<oTableCategorie(TableCategorie.PickingList)> _
Public Class Shipment
    Inherits GuidBase

    Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()

        If Session.IsNewObject(Me) Then
        End If
    End Sub

    Private fRoute As Route
    <DevExpress.Xpo.NoForeignKey> _
    Property Route() As Route
        Get
            Return Me.fRoute
        End Get
        Set(ByVal value As Route)
            SetPropertyValue("Route", Me.fRoute, value)
        End Set
    End Property

    Private fDay As Date
    Property Day() As Date
        Get
            Return Me.fDay
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Day", Me.fDay, value)
        End Set
    End Property

    Private fItems As String
    <DevExpress.Xpo.Size(-1)>
	<oColumnRole(FieldRole.Comments)> _
    Property Items() As String
        Get
            Return Me.fItems
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Items", Me.fItems, value)
        End Set
    End Property

	''' <summary>
	''' Counts every comma-separated element, including empty ones. For example, ",a,b" gives 3,
	''' "a,b" gives 2 and an empty string gives 1. Items must not be Nothing when this is read.
	''' </summary>
	<oColumnRole(FieldRole.Pieces, False, True)>
	<DevExpress.Xpo.NonPersistent()>
	Public ReadOnly Property Pieces() As Integer
		Get
			Return Me.Items.Split(","c).Count
		End Get
	End Property
	''' <summary>
	''' Leading commas are trimmed first, so ",a,b" yields two entries while Pieces reports 3. Each
	''' read builds a new list, so edits to it never reach Items.
	''' </summary>
	<DevExpress.Xpo.NonPersistent()>
	Public ReadOnly Property ItemList() As List(Of String)
		Get
			Return Me.Items.TrimStart(","c).Split(","c).ToList
		End Get
	End Property

End Class
