' Stand-in for the XtraGrid banded views: the grid's columns grouped under bands, shown as the same plain rows.
Imports System.ComponentModel
Imports System.Xml.Linq
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class OptionsBand
        Public Property ShowCaption As Boolean = True
        Public Property AllowMove As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property FixedWidth As Boolean
    End Class

    ''' A column of a banded view, which sits under a band.
    Public Class BandedGridColumn
        Inherits GridColumn

        Private _ownerBand As GridBand

        Public Property RowIndex As Integer
        Public Property RowCount As Integer = 1
        Public Property AutoFillDown As Boolean
        Public Property UnboundDataType As Type

        Public Property OwnerBand As GridBand
            Get
                Return _ownerBand
            End Get
            Set(value As GridBand)
                If value Is _ownerBand Then Return
                _ownerBand?.Columns.Remove(Me)
                _ownerBand = value
                If value IsNot Nothing AndAlso Not value.Columns.Contains(Me) Then value.Columns.Add(Me)
            End Set
        End Property

        Friend Sub SetOwnerBandCore(band As GridBand)
            _ownerBand = band
        End Sub
    End Class

    ''' The columns under a band.
    Public Class GridBandColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of BandedGridColumn)

        Private ReadOnly _band As GridBand

        Friend Sub New(band As GridBand)
            _band = band
        End Sub

        Public Sub AddRange(columns As IEnumerable(Of BandedGridColumn))
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BandedGridColumn)
            If Contains(item) Then Return
            If item.OwnerBand IsNot Nothing AndAlso item.OwnerBand IsNot _band Then item.OwnerBand.Columns.Remove(item)
            MyBase.InsertItem(index, item)
            item.SetOwnerBandCore(_band)
            ' A band's column belongs to the band's view.
            Dim view = _band.View
            If view IsNot Nothing AndAlso Not view.Columns.Contains(item) Then view.Columns.Add(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).SetOwnerBandCore(Nothing)
            MyBase.RemoveItem(index)
        End Sub
    End Class

    Public Class GridBand
        Inherits Component

        Public Sub New()
            Columns = New GridBandColumnCollection(Me)
            Children = New GridBandCollection(Nothing, Me)
        End Sub

        Public Property Name As String = ""
        Public Property Caption As String = ""
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property VisibleIndex As Integer
        Public Property Width As Integer = 75
        Public Property MinWidth As Integer
        Public Property Fixed As FixedStyle = FixedStyle.None
        Public Property FieldName As String = ""
        Public Property ToolTip As String = ""
        Public ReadOnly Property OptionsBand As New OptionsBand()
        Public ReadOnly Property AppearanceHeader As New DevExpress.Utils.AppearanceObjectEx()
        Public ReadOnly Property Columns As GridBandColumnCollection
        Public ReadOnly Property Children As GridBandCollection
        Public Property ParentBand As GridBand

        Friend Property OwnerView As BandedGridView

        Public ReadOnly Property View As BandedGridView
            Get
                Return If(OwnerView, ParentBand?.View)
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Caption
        End Function
    End Class

    Public Class GridBandCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridBand)

        Private ReadOnly _view As BandedGridView
        Private ReadOnly _parent As GridBand

        Friend Sub New(view As BandedGridView, parent As GridBand)
            _view = view
            _parent = parent
        End Sub

        Public Sub AddRange(bands As IEnumerable(Of GridBand))
            For Each b In bands
                Add(b)
            Next
        End Sub

        Public Overloads Function Add() As GridBand
            Dim band As New GridBand()
            Add(band)
            Return band
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As GridBand
            Get
                Return Me.FirstOrDefault(Function(b) b.Name = name)
            End Get
        End Property

        Public Function FirstVisibleBand() As GridBand
            Return Me.FirstOrDefault(Function(b) b.Visible)
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridBand)
            MyBase.InsertItem(index, item)
            item.OwnerView = _view
            item.ParentBand = _parent
            Dim view = If(_view, _parent?.View)
            If view IsNot Nothing Then
                For Each c In item.Columns
                    If Not view.Columns.Contains(c) Then view.Columns.Add(c)
                Next
            End If
        End Sub
    End Class

    ''' A grid whose columns stand under bands; its rows are shown as those of a GridView.
    Public Class BandedGridView
        Inherits GridView

        Public Sub New()
            Bands = New GridBandCollection(Me, Nothing)
        End Sub

        Public Sub New(ownerGrid As GridControl)
            Me.New()
            GridControl = ownerGrid
        End Sub

        Public ReadOnly Property Bands As GridBandCollection

        Protected Friend Overrides Function CreateColumn() As GridColumn
            Return New BandedGridColumn()
        End Function

        Protected Overrides Function CreateColumnCollection() As GridColumnCollection
            Return New BandedGridColumnCollection(Me)
        End Function

        Public Shadows ReadOnly Property Columns As BandedGridColumnCollection
            Get
                Return CType(MyBase.Columns, BandedGridColumnCollection)
            End Get
        End Property

        ''' What lies under a point, with the band.
        Public Shadows Function CalcHitInfo(pt As Point) As BandedGridHitInfo
            Dim info As New BandedGridHitInfo() With {.HitPoint = pt, .View = Me}
            FillHitInfo(info, pt)
            info.Band = TryCast(info.Column, BandedGridColumn)?.OwnerBand
            Return info
        End Function

        Public Shadows Function CalcHitInfo(x As Integer, y As Integer) As BandedGridHitInfo
            Return CalcHitInfo(New Point(x, y))
        End Function

        Protected Friend Overrides Sub WriteColumnLayout(column As GridColumn, element As XElement)
            Dim bc = TryCast(column, BandedGridColumn)
            If bc?.OwnerBand IsNot Nothing Then element.Add(New XAttribute("Band", If(bc.OwnerBand.Name, "")))
        End Sub

        Protected Friend Overrides Sub ReadColumnLayout(column As GridColumn, element As XElement)
            Dim bc = TryCast(column, BandedGridColumn)
            Dim bandName = CStr(element.Attribute("Band"))
            If bc Is Nothing OrElse String.IsNullOrEmpty(bandName) Then Return
            Dim band = AllBands().FirstOrDefault(Function(b) b.Name = bandName)
            If band IsNot Nothing Then bc.OwnerBand = band
        End Sub

        Private Function AllBands() As IEnumerable(Of GridBand)
            Dim result As New List(Of GridBand)
            Dim pending As New Queue(Of GridBand)(Bands)
            While pending.Count > 0
                Dim b = pending.Dequeue()
                result.Add(b)
                For Each c In b.Children
                    pending.Enqueue(c)
                Next
            End While
            Return result
        End Function
    End Class

    ''' A banded view's columns, typed as banded columns.
    Public Class BandedGridColumnCollection
        Inherits GridColumnCollection

        Public Sub New(view As ColumnView)
            MyBase.New(view)
        End Sub

        Default Public Shadows ReadOnly Property Item(index As Integer) As BandedGridColumn
            Get
                Return CType(MyBase.Item(index), BandedGridColumn)
            End Get
        End Property

        Default Public Shadows ReadOnly Property Item(fieldName As String) As BandedGridColumn
            Get
                Return CType(MyBase.ColumnByFieldName(fieldName), BandedGridColumn)
            End Get
        End Property

        Public Shadows Function ColumnByFieldName(fieldName As String) As BandedGridColumn
            Return CType(MyBase.ColumnByFieldName(fieldName), BandedGridColumn)
        End Function

        Public Shadows Function ColumnByName(name As String) As BandedGridColumn
            Return CType(MyBase.ColumnByName(name), BandedGridColumn)
        End Function

        Public Shadows Function AddField(fieldName As String) As BandedGridColumn
            Return CType(MyBase.AddField(fieldName), BandedGridColumn)
        End Function

        Public Shadows Function AddVisible(fieldName As String, caption As String) As BandedGridColumn
            Return CType(MyBase.AddVisible(fieldName, caption), BandedGridColumn)
        End Function
    End Class

    ''' A banded grid whose columns may stand on several lines of a band; shown as the same plain rows.
    Public Class AdvBandedGridView
        Inherits BandedGridView

        Public Sub New()
        End Sub

        Public Sub New(ownerGrid As GridControl)
            MyBase.New(ownerGrid)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid.ViewInfo

    Public Enum BandedGridHitTest
        None
        Column
        Band
        RowCell
        Row
        RowIndicator
        EmptyRow
        FixedLeft
        FixedRight
    End Enum

    Public Class BandedGridHitInfo
        Inherits DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo

        Public Property Band As GridBand

        ''' <summary>
        ''' This HitTest never reports a band header in this stub, since its rows show no band
        ''' headers, and Band comes only from the owner band of the column under the point; in
        ''' XtraGrid, a point over a band header gives BandedGridHitTest.Band.
        ''' </summary>
        Public Shadows ReadOnly Property HitTest As BandedGridHitTest
            Get
                Select Case MyBase.HitTest
                    Case DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Column : Return BandedGridHitTest.Column
                    Case DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.RowCell : Return BandedGridHitTest.RowCell
                    Case DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Row : Return BandedGridHitTest.Row
                    Case DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.RowIndicator : Return BandedGridHitTest.RowIndicator
                    Case DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.EmptyRow : Return BandedGridHitTest.EmptyRow
                End Select
                Return BandedGridHitTest.None
            End Get
        End Property
    End Class

End Namespace
