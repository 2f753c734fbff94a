' Stand-in for the property grid's view options: without root categories the properties show in one sorted list.
Imports System.Windows.Forms

Namespace DevExpress.XtraVerticalGrid

    Partial Public Class PropertyGridControl
        Private _OptionsView As PropertyGridOptionsView
        Public ReadOnly Property OptionsView As PropertyGridOptionsView
            Get
                If _OptionsView Is Nothing Then _OptionsView = New PropertyGridOptionsView(Me)
                Return _OptionsView
            End Get
        End Property
    End Class

    Public Class PropertyGridOptionsView
        Private ReadOnly _Grid As PropertyGrid
        Friend Sub New(grid As PropertyGrid)
            _Grid = grid
        End Sub

        ''' <summary>
        ''' Mapped onto WinForms PropertySort: true gives categorized alphabetical order, false a
        ''' flat alphabetical list.
        ''' </summary>
        Public Property ShowRootCategories As Boolean
            Get
                Return _Grid.PropertySort = PropertySort.Categorized OrElse _Grid.PropertySort = PropertySort.CategorizedAlphabetical
            End Get
            Set(value As Boolean)
                _Grid.PropertySort = If(value, PropertySort.CategorizedAlphabetical, PropertySort.Alphabetical)
            End Set
        End Property
    End Class

End Namespace
