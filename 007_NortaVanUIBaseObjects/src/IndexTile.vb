' A DevExpress WindowsUI tile that stands for one persistent class's index inside a given
' assembly. The constructor keeps the assembly and the class metadata, puts the tile in a fixed
' group at medium size, and adds a single text element. That element's text comes from the
' localized subtitle of the class's table name. Caption later reads the text back from that
' element.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Reflection
Imports DevExpress.Xpo

Public Class IndexTile
	Inherits Tile
	Private _infos As DevExpress.Xpo.Metadata.XPClassInfo
	Private _Module As System.Reflection.Assembly

	Public Sub New(ByVal [Module] As System.Reflection.Assembly, ByVal infos As DevExpress.Xpo.Metadata.XPClassInfo)
		MyBase.New
		_Module = [Module]
		' _infos must be set before the element is added, because TableCaption reads it through
		' Infos.
		_infos = infos
		Me.Group = "Ευρετήρια"
		Me.Properties.ItemSize = TileItemSize.Medium
		' Caption reads Elements(0), so this must stay the first element added.
		Me.Elements.Add(New TileItemElement() With {.Text = TableCaption()})
	End Sub

	Public ReadOnly Property [Module] As Assembly
		Get
			Return _Module
		End Get
	End Property

	Public ReadOnly Property Infos As DevExpress.Xpo.Metadata.XPClassInfo
		Get
			Return _infos
		End Get
	End Property

	Private Function TableCaption() As String
		Return UIHelper.LocalizedSubTitle(Me.Infos.TableName, 1)
	End Function

	Public ReadOnly Property Caption As String
		Get
			Return Me.Elements(0).Text
		End Get
	End Property
End Class
