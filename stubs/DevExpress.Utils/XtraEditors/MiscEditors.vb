' Stand-in for the smaller DevExpress.XtraEditors parts the code names: StepProgressBar, BarCodeControl, RangeControl and its
' clients, table layout definitions, format rules, navigator buttons, filter-editor options and a few repository items.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Public Enum FilterControlAllowAggregateEditing
        No
        Aggregate
        AggregateWithCondition
    End Enum

    Public Enum FilterCriteriaDisplayStyle
        [Default]
        Text
        Visual
    End Enum

    Public Enum FilterEditorViewMode
        Visual
        Text
        VisualAndText
        TextAndVisual
    End Enum

    Public Enum FindMode
        [Default]
        Always
        FindClick
    End Enum

    Public Class FilterChangedEventArgs
        Inherits EventArgs
    End Class

    Public Enum NavigatorButtonType
        Custom
        First
        PrevPage
        Prev
        [Next]
        NextPage
        Last
        Append
        Remove
        Edit
        EndEdit
        CancelEdit
    End Enum

    Public Class NavigatorButtonBase
        Public Sub New(buttonType As NavigatorButtonType)
            Me.ButtonType = buttonType
        End Sub
        Public ReadOnly Property ButtonType As NavigatorButtonType
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Hint As String
        Public Property Tag As Object
    End Class

    Public Class NavigatorButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(button As NavigatorButtonBase)
            Me.Button = button
        End Sub

        Public Sub New(buttonType As NavigatorButtonType)
            Me.New(New NavigatorButtonBase(buttonType))
        End Sub
        Public ReadOnly Property Button As NavigatorButtonBase
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub NavigatorButtonClickEventHandler(sender As Object, e As NavigatorButtonClickEventArgs)

    ''' A format rule: rows for which Expression holds take Appearance (the grid that owns the rule evaluates it).
    Public Class FormatConditionRuleExpression
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property Expression As String = ""
        Public Property PredefinedName As String = ""
    End Class

    Public Enum WaitAnimationOptions
        [Default]
        Indicator
        Panel
    End Enum

    Public Enum StepProgressBarShadowDrawMode
        [Default]
        None
        CurrentItem
        AllItems
    End Enum

    Public Class StepProgressBarItemContentBlock
        Public Property Caption As String = ""
        Public Property Description As String = ""
        Public ReadOnly Property ActiveStateImageOptions As New ImageCollectionImageOptions()
        Public ReadOnly Property InactiveStateImageOptions As New ImageCollectionImageOptions()
    End Class

    Public Class StepProgressBarIndicatorOptions
        Public ReadOnly Property ActiveStateImageOptions As New ImageCollectionImageOptions()
        Public ReadOnly Property InactiveStateImageOptions As New ImageCollectionImageOptions()
        Public Property Width As Integer
    End Class

    Public Class StepProgressBarItemOptions
        Public ReadOnly Property Indicator As New StepProgressBarIndicatorOptions()
    End Class

    Public Class StepProgressBarItem
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            ContentBlock2.Caption = caption
        End Sub
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property State As StepProgressBarItemState
        Public ReadOnly Property ContentBlock1 As New StepProgressBarItemContentBlock()
        Public ReadOnly Property ContentBlock2 As New StepProgressBarItemContentBlock()
        Public ReadOnly Property Options As New StepProgressBarItemOptions()
    End Class

    Public Enum StepProgressBarItemState
        Inactive
        Active
    End Enum

    Public Class StepProgressBarItemCollection
        Inherits Controls.NotifyingCollection(Of StepProgressBarItem)
        Public Shadows Sub AddRange(items As StepProgressBarItem())
            MyBase.AddRange(items)
        End Sub
    End Class

    ''' Steps in a row; the items up to the selected one show as done.
    Public Class StepProgressBar
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Private _selected As Integer = -1

        Public Sub New()
            AddHandler Items.CollectionChanged, Sub() Rebuild()
        End Sub

        Public ReadOnly Property Items As New StepProgressBarItemCollection()
        Public ReadOnly Property ItemOptions As New StepProgressBarItemOptions()
        Public ReadOnly Property Appearance As New AppearanceObject()
        Public Property ConnectorLineThickness As Integer = 2
        Public Property ContentAlignment As HorzAlignment
        Public Property ShadowDrawMode As StepProgressBarShadowDrawMode
        Public Property LayoutMode As Integer
        Public Property Progress As Double

        Public Event SelectedItemChanged As EventHandler

        Public Property SelectedItemIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                _selected = value
                Rebuild()
                RaiseEvent SelectedItemChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property SelectedItem As StepProgressBarItem
            Get
                Return If(_selected >= 0 AndAlso _selected < Items.Count, Items(_selected), Nothing)
            End Get
            Set(value As StepProgressBarItem)
                SelectedItemIndex = Items.IndexOf(value)
            End Set
        End Property

        Private Sub Rebuild()
            Controls.Clear()
            For i = 0 To Items.Count - 1
                Dim it = Items(i)
                it.State = If(i <= _selected, StepProgressBarItemState.Active, StepProgressBarItemState.Inactive)
                ' Each step is only a Label whose filled or hollow bullet and bold font mark its
                ' state; ConnectorLineThickness and ShadowDrawMode are stored but never drawn,
                ' whereas DevExpress draws the connectors and shadows from them.
                Controls.Add(New Label() With {.AutoSize = True, .Margin = New Padding(8),
                                               .Text = If(i <= _selected, "● ", "○ ") & it.ContentBlock2.Caption & If(it.ContentBlock2.Description <> "", Environment.NewLine & it.ContentBlock2.Description, ""),
                                               .Font = If(i = _selected, New Font(Font, FontStyle.Bold), Font)})
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Rebuild()
        End Sub
    End Class

    ''' A bar code: the text it encodes is shown plainly (the symbology's drawing is not rebuilt).
    Public Class BarCodeControl
        Inherits Label

        Public Sub New()
            TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Property AutoModule As Boolean
        Public Property ShowText As Boolean = True
        ''' DevExpress.XtraPrinting.BarCode generator (kept as given).
        Public Property Symbology As Object
        Public Property [Module] As Double
        Public Property HorizontalAlignment As HorzAlignment
        Public Property HorizontalTextAlignment As HorzAlignment
        ''' <summary>
        ''' The Label shows only Text, so BinaryData has no effect here, whereas DevExpress encodes
        ''' BinaryData into the bar code when it is set.
        ''' </summary>
        Public Property BinaryData As Byte()
        Public ReadOnly Property Appearance As New AppearanceObject()
    End Class

    Public Enum RangeControlSelectionType
        [Default]
        Flag
        Thumb
        ThumbAndFlag
    End Enum

    Public Enum RangeControlDateTimeGridAlignment
        Millisecond
        Second
        Minute
        Hour
        Day
        Week
        Month
        Quarter
        Year
    End Enum

    Public Class RangeControlRange
        Public Sub New()
        End Sub
        Public Sub New(minimum As Object, maximum As Object)
            Me.Minimum = minimum
            Me.Maximum = maximum
        End Sub
        Public Property Minimum As Object
        Public Property Maximum As Object
        Public Property Owner As RangeControl
    End Class

    Public Class RangeControlRangeEventArgs
        Inherits EventArgs
        Public Sub New(range As RangeControlRange)
            Me.Range = range
        End Sub
        Public ReadOnly Property Range As RangeControlRange
    End Class

    Public Delegate Sub RangeChangedEventHandler(sender As Object, range As RangeControlRangeEventArgs)

    Public Class ChartRangeControlClientRange
        Public Property Min As Object
        Public Property Max As Object
        Public Property Auto As Boolean = True
    End Class

    Public Class ChartRangeControlClientDataProvider
        Public Property DataSource As Object
        Public Property ArgumentDataMember As String
        Public Property ValueDataMember As String
        Public Property SeriesDataMember As String
        ''' The client's chart view (kept as given).
        Public Property TemplateView As Object
    End Class

    Public Class ChartRangeControlClientGridOptions
        Public Property Auto As Boolean = True
        Public Property GridAlignment As RangeControlDateTimeGridAlignment
        Public Property SnapAlignment As RangeControlDateTimeGridAlignment
        Public Property GridSpacing As Double = 1
        Public Property SnapSpacing As Double = 1
        Public Property LabelFormat As String
    End Class

    Public Class LineChartRangeControlClientView
        Public Property MarkerColor As Color
        Public Property MarkerSize As Integer
        Public Property ShowMarkers As Boolean
        Public Property Color As Color
    End Class

    Public Class DateTimeChartRangeControlClient
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property DataProvider As New ChartRangeControlClientDataProvider()
        Public ReadOnly Property GridOptions As New ChartRangeControlClientGridOptions()
        Public ReadOnly Property Range As New ChartRangeControlClientRange()
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' Two date pickers for the selected range's minimum and maximum; a change raises RangeChanged.
    Public Class RangeControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly _min As New DateTimePicker() With {.Dock = DockStyle.Left, .Format = DateTimePickerFormat.Short, .Width = 110}
        Private ReadOnly _max As New DateTimePicker() With {.Dock = DockStyle.Left, .Format = DateTimePickerFormat.Short, .Width = 110}
        Private _range As New RangeControlRange()
        Private _updating As Boolean

        Public Sub New()
            Controls.Add(_max)
            Controls.Add(_min)
            AddHandler _min.ValueChanged, Sub() OnPickerChanged()
            AddHandler _max.ValueChanged, Sub() OnPickerChanged()
        End Sub

        Public Property Client As Object
        Public Property AnimateOnDataChange As Boolean
        Public Property SelectionType As RangeControlSelectionType
        Public Property ShowZoomScrollBar As Boolean
        Public Property ShowLabels As Boolean
        Public Property StyleController As IStyleController

        Public Event RangeChanged As RangeChangedEventHandler

        Public Property SelectedRange As RangeControlRange
            Get
                Return _range
            End Get
            Set(value As RangeControlRange)
                _range = If(value, New RangeControlRange())
                _range.Owner = Me
                _updating = True
                ' Bounds that are not DateTime leave the pickers as they were, whereas the
                ' DevExpress RangeControl also takes numeric ranges from numeric clients.
                If TypeOf _range.Minimum Is DateTime Then _min.Value = CType(_range.Minimum, DateTime)
                If TypeOf _range.Maximum Is DateTime Then _max.Value = CType(_range.Maximum, DateTime)
                _updating = False
            End Set
        End Property

        Private Sub OnPickerChanged()
            If _updating Then Return
            _range = New RangeControlRange(_min.Value.Date, _max.Value.Date) With {.Owner = Me}
            RaiseEvent RangeChanged(Me, New RangeControlRangeEventArgs(_range))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.TableLayout

    Public Class TableDefinitionLength
        Public Property Value As Double = 1
        Public Property Type As TableDefinitionLengthType
    End Class

    Public Enum TableDefinitionLengthType
        Pixel
        Star
    End Enum

    Public Class TableColumnDefinition
        Public ReadOnly Property Length As New TableDefinitionLength()
        Public Property PaddingLeft As Integer
        Public Property PaddingRight As Integer
    End Class

    Public Class TableRowDefinition
        Public ReadOnly Property Length As New TableDefinitionLength()
        Public Property PaddingTop As Integer
        Public Property PaddingBottom As Integer
    End Class

    Public Class TableSpan
        Public Property ColumnIndex As Integer
        Public Property ColumnSpan As Integer = 1
        Public Property RowIndex As Integer
        Public Property RowSpan As Integer = 1
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class ItemEventArgs
        Inherits EventArgs
        Public Sub New(item As Object)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As Object
    End Class

    Public Class RepositoryItemSparklineEdit
        Inherits RepositoryItem
        ''' The sparkline's view (kept as given).
        Public Property View As Object
    End Class

    ''' A gallery in a popup; the gallery itself is XtraBars' and is kept as given.
    Public Class RepositoryItemPopupGalleryEdit
        Inherits RepositoryItemPopupBase
        Public Property Gallery As Object
        Public Property ShowButtons As Boolean
        Public Property ShowSizeGrip As Boolean
    End Class

End Namespace
