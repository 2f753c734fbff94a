' Stand-in for DevExpress.XtraEditors.ButtonPanel and ButtonsPanelControl: header and panel buttons, kept in a collection.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.ButtonPanel

    Public Interface IBaseButton
        ReadOnly Property IsChecked As Boolean?
        Property Caption As String
        Property Tag As Object
        Property Enabled As Boolean
        Property Visible As Boolean
    End Interface

    Public Enum ImageLocation
        [Default]
        BeforeText
        AfterText
        AboveText
        BelowText
    End Enum

    Public Class BaseButton
        Implements IBaseButton

        Private _checked As Boolean

        Public Sub New()
        End Sub

        Public Property Caption As String Implements IBaseButton.Caption
        Public Property Tag As Object Implements IBaseButton.Tag
        Public Property Enabled As Boolean = True Implements IBaseButton.Enabled
        Public Property Visible As Boolean = True Implements IBaseButton.Visible
        Public Property ToolTip As String
        Public Property SuperTip As SuperToolTip

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
            End Set
        End Property

        ''' The checked state of the most derived button class (a subclass may keep its own).
        Private ReadOnly Property IsCheckedCore As Boolean? Implements IBaseButton.IsChecked
            Get
                Dim self As Object = Me
                Return CBool(self.Checked)
            End Get
        End Property
    End Class

    Public Class BaseButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of IBaseButton)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(buttons As IBaseButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub

        Public Sub RemoveRange(buttons As IEnumerable)
            For Each b In buttons.Cast(Of IBaseButton)().ToList()
                Remove(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As IBaseButton)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class BaseButtonEventArgs
        Inherits EventArgs
        Public Sub New(button As IBaseButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As IBaseButton
    End Class

    Public Delegate Sub BaseButtonEventHandler(sender As Object, e As BaseButtonEventArgs)

End Namespace

Namespace DevExpress.XtraEditors.ButtonsPanelControl

    Public Class ButtonImageOptions
        Inherits DevExpress.Utils.ImageOptions
    End Class

    ''' A header button of a group. style is the Docking2010 ButtonStyle (1 = check button).
    Public Class GroupBoxButton
        Inherits ButtonPanel.BaseButton

        Public Sub New()
        End Sub

        ''' <summary>
        ''' useImage is ignored here, while DevExpress keeps it to decide whether the image is
        ''' shown.
        ''' </summary>
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As ButtonImageOptions, style As Object, toolTip As String, width As Integer,
                       enabled As Boolean, superTip As SuperToolTip, visible As Boolean, checked As Boolean, useImage As Boolean, tag As Object, groupIndex As Integer)
            Me.Caption = caption
            Me.UseCaption = useCaption
            If imageOptions IsNot Nothing Then _imageOptions = imageOptions
            Me.Style = CInt(style)
            Me.ToolTip = toolTip
            Me.Width = width
            Me.Enabled = enabled
            Me.SuperTip = superTip
            Me.Visible = visible
            Me.Checked = checked
            Me.Tag = tag
            Me.GroupIndex = groupIndex
        End Sub

        Private _imageOptions As New ButtonImageOptions()
        Public ReadOnly Property ImageOptions As ButtonImageOptions
            Get
                Return _imageOptions
            End Get
        End Property
        Public Property UseCaption As Boolean = True
        Public Property Style As Integer
        Public Property Width As Integer = -1
        Public Property GroupIndex As Integer = -1

        Public ReadOnly Property IsCheckButton As Boolean
            Get
                Return Style = 1
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.Utils

    ''' A button of a flyout panel that opens a peek form. style is the Docking2010 ButtonStyle.
    Public Class PeekFormButton
        Inherits DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton

        Public Sub New()
        End Sub

        ''' <summary>
        ''' isLeft is ignored here, while DevExpress keeps it to place the button on the left.
        ''' </summary>
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions, style As Object, toolTip As String, width As Integer,
                       enabled As Boolean, superTip As SuperToolTip, visible As Boolean, checked As Boolean, useImage As Boolean, tag As Object, groupIndex As Integer, isLeft As Boolean)
            MyBase.New(caption, useCaption, imageOptions, style, toolTip, width, enabled, superTip, visible, checked, useImage, tag, groupIndex)
        End Sub
    End Class

End Namespace
