' Shows services as wide tiles in two captioned groups and lets the user switch each service on or
' off for the bound carpet by double-clicking its tile. The constructor fills both groups from
' enabled Service records. Assigning Carpet hands the carpet to every tile, and each tile then
' sets its checked mark from whether a matching Task exists in the carpet's CarpetDetails. A
' double-click either adds a zero-quantity, zero-price Task or deletes every matching one, so the
' mark follows the stored details.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Public Class CarpetServices
    Inherits DevExpress.XtraEditors.TileControl

    Public Sub New()
        Me.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RowCount = 2
        Me.ColumnCount = 0
        Me.ItemSize = 40
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.IndentBetweenGroups = 24
        Me.IndentBetweenItems = 8
        Me.AllowDrag = False
        Me.AllowSelectedItem = True
        Me.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Multiple
        Me.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        With Me.AppearanceItem
            With .Selected
                .BackColor = System.Drawing.Color.Orange
                .BorderColor = System.Drawing.Color.Orange
            End With
        End With

        Me.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.None
        Me.ShowGroupText = True
        ' In the designer the control stops here, before any group is added or the database
        ' session is queried.
        If (UiHelper.isInDesignMode) Then Return
        Groups.Add(Cleaning)
        Groups.Add(Repairs)

        Dim els = New XPQuery(Of Service)(dbHelper.Session)
        ' Services flagged Cleaning or Keeping go to the first group, ordered by Counter, and a
        ' service also flagged Repairing appears again in the second group.
        For Each o As Service In From item In els Where item.ENABLED = True And (item.Cleaning = True Or item.Keeping = True) Order By item.Counter
            Cleaning.Items.Add(New ServiceTile(o) With {.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide})
        Next

        For Each o As Service In From item In els Where item.ENABLED = True And item.Repairing = True Order By item.Counter
            Repairs.Items.Add(New ServiceTile(o) With {.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide})
        Next
    End Sub

    ''' <summary>
    ''' Created on first access, so the constructor's Groups.Add call is what builds it.
    ''' </summary>
    Private ReadOnly Property Cleaning As TileGroup
        Get
            If IsNothing(_cleaning) Then
                _cleaning = New TileGroup() With {.Text = "Βασικές"}
            End If
            Return _cleaning
        End Get
    End Property
    Private _cleaning As TileGroup


    Private ReadOnly Property Repairs As TileGroup
        Get
            If IsNothing(_Repairs) Then
                _Repairs = New TileGroup() With {.Text = "Επισκευές"}
            End If
            Return _Repairs
        End Get
    End Property
    Private _Repairs As TileGroup

    Private _Carpet As Carpet
    Public Property Carpet As Carpet
        Get
            Return _Carpet
        End Get
        Set(value As Carpet)
            _Carpet = value
            ' A Nothing value is stored but leaves the tiles alone, so they keep the previous
            ' carpet and enabled state.
            If Not Object.Equals(value, Nothing) Then
                For Each t As TileGroup In MyBase.Groups
                    ' Every item in every group is cast to ServiceTile, and each assignment also
                    ' recomputes that tile's checked mark.
                    For Each c As ServiceTile In t.Items
                        c.Enabled = Not Object.Equals(value, Nothing)
                        c.Carpet = value
                    Next
                Next
            End If
        End Set
    End Property

    Private Class ServiceTile
        Inherits DevExpress.XtraEditors.TileItem

        Public Sub New(ByVal Service As Service)
            MyBase.New()
            Me.Service = Service
            ' Service must already be set, because the lazily built Title element reads its
            ' DESCRIPTION on first access.
            MyBase.Elements.Add(Title)
        End Sub

        Protected Service As Service
        Private ReadOnly Property Title As DevExpress.XtraEditors.TileItemElement
            Get
                If IsNothing(_Title) Then
                    _Title = New DevExpress.XtraEditors.TileItemElement() With {.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft, .Text = Service.DESCRIPTION}
                End If
                Return _Title
            End Get
        End Property
        Private _Title As DevExpress.XtraEditors.TileItemElement


        Protected _Carpet As Carpet
        Protected Friend Property Carpet As Carpet
            Get
                Return _Carpet
            End Get
            Set(value As Carpet)
                _Carpet = value
                Checked = IsChecked
            End Set
        End Property

        ''' <summary>
        ''' Reading this also writes Checked, so the getter both answers and syncs the tile. It
        ''' dereferences Carpet, so a carpet must be assigned first. Take 1 stops at the first Task
        ''' matching both the carpet OID and the service OID.
        ''' </summary>
        Private ReadOnly Property IsChecked As Boolean
            Get
                Dim res As Boolean = (From c As Task In Carpet.CarpetDetails Where c.Carpet.OID = Carpet.OID AndAlso c.Service.OID = Service.OID Take 1).Count > 0
                Checked = res
                Return res
            End Get
        End Property


        Private Sub ServiceTile_ItemDoubleClick(ByVal sender As Object, ByVal e As TileItemEventArgs) Handles MyBase.ItemDoubleClick
            ' The toggle is decided from the stored details, not from the tile's current Checked
            ' flag.
            Select Case IsChecked
                Case False
                    Carpet.CarpetDetails.Add(New Task(Carpet.Session) With {.Carpet = Carpet, .Service = Service, .Quantity = 0, .Price = 0})
                    Me.Checked = True
                Case True
                    Dim lst = (From c As Task In Carpet.CarpetDetails Where c.Carpet.OID = Carpet.OID AndAlso c.Service.OID = Service.OID Select c)
                    ' Walks from the last match down to index 0, so a deletion that shrinks the
                    ' result cannot shift positions still to visit. Every duplicate for this
                    ' service is removed.
                    For t As Integer = lst.Count - 1 To 0 Step -1
                        lst(t).Delete()
                    Next
                    Me.Checked = False
            End Select
        End Sub
    End Class

End Class
