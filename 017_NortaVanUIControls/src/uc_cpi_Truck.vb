' Shows fleet data for map items in an HTML popup. Assign replaces the item list only when its
' contents differ, then shows the first item. ShowInfos binds the FleetData tag of the item at the
' given index. Hiding the popup clears the list and resets the index.
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraEditors
Imports DevExpress.Map
Imports DevExpress.Utils.Html
Imports NortaVan.UI.BaseObjects.FleetLayer
Imports NortaVan.Data.PersistentObjects.Model

Partial Public Class uc_cpi_Truck
    Inherits HtmlContentPopup


    Protected Friend _items As New List(Of Object)
    Public ReadOnly Property Items As List(Of Object)
        Get
            Return _items
        End Get
    End Property

    Public Sub Assign(o As List(Of Object))

        ' Except compares as sets, so {A,B} against {B,A} leaves l1 and l2 empty and Assign
        ' returns without rebinding.
        Dim l1 As List(Of Object) = o.Except(_items).ToList
        Dim l2 As List(Of Object) = _items.Except(o).ToList

        If Not l1.Any AndAlso Not l2.Any Then
            Exit Sub
        End If

        ' The caller's list is stored, not copied, so the Clear on Hidden also empties it.
        _items = o

        ShowInfos(0)
    End Sub

    Protected Friend CurrentObject As Object
    Protected Friend CurrentIDX As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ShowInfos(idx As Integer)

        CurrentIDX = idx

        If Items.Count = 0 Then
            Exit Sub
        End If

        ' idx must be a valid index, and every item must be a MapItem, or this line throws.
        Dim mi = CType(Items.Item(idx), DevExpress.XtraMap.MapItem)
        Dim _o As FleetLayer.FleetData = mi.Tag

        ' A Nothing tag skips binding and leaves the previous content shown.
        If Not Object.Equals(_o, Nothing) AndAlso TypeOf _o Is FleetLayer.FleetData Then

            Dim l As New List(Of FleetLayer.FleetData)
            l.Add(_o)

            Me.DataContext = Nothing
            Me.DataContext = l.Item(0)
            Me.UpdateLayout()

        Else

        End If


    End Sub

    Private Sub uc_cpi_Truck_Hidden(sender As Object, e As EventArgs) Handles Me.Hidden

        _items.Clear()
        CurrentIDX = 0

    End Sub

End Class
