' Tile that hands its caption and value straight to the ItemTileTemplate constructor.
Imports System.Windows.Forms
Imports DevExpress.Utils

Public Class AdvanceTile : Inherits ItemTileTemplate

    Public Sub New(Caption As String, Value As String)
        MyBase.New(Caption, Value)

    End Sub

End Class
