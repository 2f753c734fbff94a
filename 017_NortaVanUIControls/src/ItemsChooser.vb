' Presents a two-level numeric picker: the first tile group holds range tiles starting at 1, 501
' and 1001, and selecting one refills the second group with the 500 numbers of that range. Number
' tiles are toggled checked on each click, so several numbers can be marked within the shown
' range.
Imports DevExpress.XtraEditors
Imports NortaVan.Data.PersistentObjects.Model

Public Class ItemsChooser
    Inherits TileControl
    Private Source As Object
    Public Property Datasource As Data.PersistentObjects.Model.Receipt

    Public Sub New(ByVal Source As Object)

        Orientation = Windows.Forms.Orientation.Horizontal
        AllowDrag = False
        AllowSelectedItem = True
        Me.Source = Source
        ItemSize = 70
        HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        ShowGroupText = True
        RowCount = 10
        ColumnCount = 5
        ' Range group is added first so it is shown ahead of the number group.
        Groups.Add(Rools)
        Groups.Add(Items)

        ' Step 500 produces tiles 1, 501 and 1001; each Tag holds the range start that is read
        ' back on selection.
        For a = 1 To 1500 Step 500
            Me.Rools.Items.Add(New TileItem With {.Text = a, .Tag = a, .ItemSize = TileItemSize.Wide})
        Next
    End Sub
    Private _Rools As TileGroup
    Private ReadOnly Property Rools As TileGroup
        Get
            If _Rools Is Nothing Then
                _Rools = New TileGroup With {.Text = "Ρολλά"}
            End If
            Return _Rools
        End Get
    End Property
    Private _Items As TileGroup
    Private ReadOnly Property Items As TileGroup
        Get
            If _Items Is Nothing Then
                _Items = New TileGroup With {.Text = "Είδη"}
            End If
            Return _Items
        End Get
    End Property

    Private Sub ItemsChooser_SelectedItemChanged(sender As Object, e As TileItemEventArgs) Handles Me.SelectedItemChanged
        ' Only range tiles trigger a refill; selecting a number tile leaves the list unchanged.
        If e.Item.Group Is Rools Then
            ' Updates are suspended so the 500 additions lay out once; clearing first drops any
            ' checks made in the previously shown range.
            BeginUpdate()
            Items.Items.Clear()
            Dim from As Integer = CInt(e.Item.Tag)
            ' Tag 501, for example, gives the numbers 501 to 1000 inclusive.
            Dim to_ As Integer = CInt(e.Item.Tag) + 499
            For a = from To to_
                Items.Items.Add(New TileItem With {.Text = a, .Tag = a, .ItemSize = TileItemSize.Wide})
            Next
            EndUpdate()
        End If
    End Sub

    Private Sub ItemsChooser_ItemClick(sender As Object, e As TileItemEventArgs) Handles Me.ItemClick
        ' Checking is done here by hand and only for number tiles, so range tiles never become
        ' checked.
        If e.Item.Group Is Items Then
            e.Item.Checked = Not e.Item.Checked
        End If
    End Sub

End Class
