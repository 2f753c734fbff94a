' Tile whose constructor passes caption and value unchanged to ItemTileTemplate.
Imports System.Windows.Forms
Imports DevExpress.Utils

Public Class DocuNumTile : Inherits ItemTileTemplate

    Public Sub New(Caption As String, Value As String)
        MyBase.New(Caption, Value)

    End Sub

End Class
