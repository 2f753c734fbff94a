' Stand-in for the DevExpress WindowsUI content containers (Page, PageGroup, SlideGroup, SplitGroup, TabbedGroup, Flyout) and Document: plain Windows Forms panels.
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.ButtonPanel

Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    Public Interface IContentContainerDefaultProperties
        Property Margin As Padding?
        Property Orientation As Orientation
        Property ShowCaption As Boolean
    End Interface

    Public Interface ITileContainerProperties
        Inherits IContentContainerDefaultProperties
        Property ItemSize As Integer
    End Interface

    ''' <summary>The settings of a content container (the view's own copies are the defaults of all of them).</summary>
    Public Class ContentContainerProperties
        Implements IContentContainerDefaultProperties

        Public Property Margin As Padding? Implements IContentContainerDefaultProperties.Margin
        Public Property Orientation As Orientation = Orientation.Horizontal Implements IContentContainerDefaultProperties.Orientation
        Public Property ShowCaption As Boolean = True Implements IContentContainerDefaultProperties.ShowCaption
        Public Property AllowHtmlDrawHeaders As DevExpress.Utils.DefaultBoolean
        Public Property HeaderStyle As HeaderStyle
        Public Property HeaderOffset As Integer
        Public Property TileColumnCount As Integer
        Public Property SwitchDocumentAnimationFrameInterval As Integer
        Public Property SwitchDocumentAnimationFramesCount As Integer
        Public Property Style As FlyoutStyle
        Public Property ShowTitle As Boolean = True
    End Class

    Public Enum HeaderStyle
        [Default]
        Tabs
        Buttons
    End Enum

    Public Class ContentContainerEventArgs
        Inherits EventArgs

        Public Sub New(container As IContentContainer)
            ContentContainer = container
        End Sub

        Public ReadOnly Property ContentContainer As IContentContainer
    End Class

    Public Delegate Sub ContentContainerEventHandler(sender As Object, e As ContentContainerEventArgs)

    ''' <summary>The container collection of a view; containers are also found by Name.</summary>
    Public Class ContentContainerCollection
        Inherits Base.BaseMutableList(Of IContentContainer)

        Friend View As WindowsUIView

        Default Public Overloads ReadOnly Property Item(name As String) As IContentContainer
            Get
                Return Me.FirstOrDefault(Function(c) c.Name = name)
            End Get
        End Property

        Protected Overrides Sub OnItemAdded(item As IContentContainer)
            Dim bc = TryCast(item, BaseContentContainer)
            If bc IsNot Nothing AndAlso View IsNot Nothing Then bc.OwnerView = View
        End Sub
    End Class

    Public Class DocumentCollection
        Inherits Base.BaseMutableList(Of Document)

        Private ReadOnly _Owner As BaseContentContainer

        Friend Sub New(owner As BaseContentContainer)
            _Owner = owner
        End Sub

        Protected Overrides Sub OnItemAdded(item As Document)
            _Owner.RefreshIfActive()
        End Sub

        Protected Overrides Sub OnItemRemoved(item As Document)
            _Owner.RefreshIfActive()
        End Sub
    End Class

    ''' <summary>What every content container shares: captions, header buttons, parent, actions and the view that shows it.</summary>
    Public MustInherit Class BaseContentContainer
        Inherits Component
        Implements IContentContainer, Base.INamed, ISupportInitialize

        Private _Caption As String
        Private _Subtitle As String
        Private ReadOnly _Buttons As New BaseButtonCollection()
        Private ReadOnly _Actions As New ContentContainerActionCollection()
        Private _UpdateCount As Integer
        Private _View As WindowsUIView

        Public Event ButtonClick As ButtonEventHandler
        Public Event ButtonChecked As ButtonEventHandler
        Public Event ButtonUnchecked As ButtonEventHandler
        Public Event ActionCustomization As ContentContainerActionCustomizationEventHandler
        Public Event ActualActionsChanged As EventHandler

        Public Sub New()
            AddHandler _Buttons.CollectionChanged, Sub() If IsActive Then _View.RefreshHeader()
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Name As String Implements IContentContainer.Name, Base.INamed.Name
        Public Property Tag As Object Implements IContentContainer.Tag
        Public Property Parent As IContentContainer Implements IContentContainer.Parent
        Public Property Image As Image
        Public Property ExcludeFromSearch As Boolean

        Public Property Caption As String Implements IContentContainer.Caption
            Get
                Return _Caption
            End Get
            Set(value As String)
                _Caption = value
                If IsActive Then _View.RefreshHeader()
            End Set
        End Property

        Public Property Subtitle As String Implements IContentContainer.Subtitle
            Get
                Return _Subtitle
            End Get
            Set(value As String)
                _Subtitle = value
                If IsActive Then _View.RefreshHeader()
            End Set
        End Property

        ''' <summary>The buttons shown in the container's header.</summary>
        Public ReadOnly Property Buttons As BaseButtonCollection
            Get
                Return _Buttons
            End Get
        End Property

        ''' <summary>The container's own actions, shown in the action bar while it is active.</summary>
        Public ReadOnly Property Actions As ContentContainerActionCollection
            Get
                Return _Actions
            End Get
        End Property

        ''' <summary>The view that shows the container (set when it is added to the view's ContentContainers).</summary>
        Friend Property OwnerView As WindowsUIView
            Get
                Return _View
            End Get
            Set(value As WindowsUIView)
                _View = value
            End Set
        End Property

        ''' <summary>The manager of the view that shows the container; before that, the manager that shares the container's component container.</summary>
        Public ReadOnly Property Manager As DocumentManager
            Get
                If _View IsNot Nothing AndAlso _View.Manager IsNot Nothing Then Return _View.Manager
                If Container IsNot Nothing Then Return Container.Components.OfType(Of DocumentManager)().FirstOrDefault()
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property IsActive As Boolean
            Get
                Return _View IsNot Nothing AndAlso _View.ActiveContentContainer Is Me
            End Get
        End Property

        Public Sub BeginUpdate()
            _UpdateCount += 1
        End Sub

        Public Sub EndUpdate()
            If _UpdateCount > 0 Then _UpdateCount -= 1
            If _UpdateCount = 0 Then RefreshIfActive()
        End Sub

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        Friend Sub RefreshIfActive()
            If _UpdateCount = 0 AndAlso IsActive Then _View.RefreshContent()
        End Sub

        ''' <summary>Builds the control that shows the container's content.</summary>
        Friend MustOverride Function CreateContent(view As WindowsUIView) As Control

        ''' <summary>The documents whose controls the content shows.</summary>
        Friend Overridable Function ShownDocuments() As IEnumerable(Of Document)
            Return New Document() {}
        End Function

        ''' <summary>The document that has the focus in the content.</summary>
        Friend Overridable Function ActiveDocument() As Document
            Return ShownDocuments().FirstOrDefault()
        End Function

        ''' <summary>The container's own actions, shown beside the view's ContentContainerActions.</summary>
        Friend Overridable Function OwnActions() As IEnumerable(Of IContentContainerAction)
            Return New IContentContainerAction() {}
        End Function

        Friend Sub RaiseActionCustomization(e As ContentContainerActionCustomizationEventArgs)
            RaiseEvent ActionCustomization(Me, e)
        End Sub

        Friend Sub RaiseActualActionsChanged()
            RaiseEvent ActualActionsChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>What the container itself does for a header button after its ButtonClick handlers (nothing here).</summary>
        Protected Overridable Sub OnButtonClick(sender As Object, e As ButtonEventArgs)
        End Sub

        ''' <summary>Runs a press of one of the header buttons.</summary>
        Friend Sub PressButton(button As WindowsUIButton)
            Dim before = button.Checked
            button.Press(_Buttons)
            Dim e As New ButtonEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
            If button.Style = ButtonStyle.CheckButton AndAlso before <> button.Checked Then
                If button.Checked Then RaiseEvent ButtonChecked(Me, e) Else RaiseEvent ButtonUnchecked(Me, e)
            End If
        End Sub

        ''' <summary>A panel that holds one document's control, asked for through the view.</summary>
        Friend Shared Function DocumentHost(view As WindowsUIView, doc As Document) As Control
            Dim host As New Panel With {.Dock = DockStyle.Fill}
            If doc Is Nothing Then Return host
            Dim ctl = view.EnsureControl(doc)
            If ctl IsNot Nothing Then
                If ctl.Parent IsNot Nothing Then ctl.Parent.Controls.Remove(ctl)
                ctl.Dock = DockStyle.Fill
                ctl.Visible = True
                host.Controls.Add(ctl)
            End If
            Return host
        End Function

        Public Overrides Function ToString() As String
            Return If(Caption, If(Name, MyBase.ToString()))
        End Function
    End Class

    ''' <summary>A document of the WindowsUIView.</summary>
    Public Class Document
        Inherits BaseDocument

        Private ReadOnly _ActionImageOptions As New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions
        Private ReadOnly _DocumentContainerActions As New ContentContainerActionCollection

        ''' <summary>Actions shown in the action bar while the document is the active one of its container.</summary>
        Public ReadOnly Property DocumentContainerActions As ContentContainerActionCollection
            Get
                Return _DocumentContainerActions
            End Get
        End Property

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Property ActionCaption As String
        Public Property ExcludeFromSearch As Boolean
        Public Property ImageIndex As Integer = -1

        Public ReadOnly Property ActionImageOptions As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions
            Get
                Return _ActionImageOptions
            End Get
        End Property

        Public Property ActionImage As Image
            Get
                Return _ActionImageOptions.Image
            End Get
            Set(value As Image)
                _ActionImageOptions.Image = value
            End Set
        End Property
    End Class

    ''' <summary>A container that shows one document.</summary>
    Public Class Page
        Inherits BaseContentContainer

        Private _Document As Document
        Private ReadOnly _Properties As New ContentContainerProperties

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property Properties As ContentContainerProperties
            Get
                Return _Properties
            End Get
        End Property

        Public Property Document As Document
            Get
                Return _Document
            End Get
            Set(value As Document)
                _Document = value
                RefreshIfActive()
            End Set
        End Property

        Friend Overrides Function CreateContent(view As WindowsUIView) As Control
            Dim host = DocumentHost(view, _Document)
            host.Padding = _Properties.Margin.GetValueOrDefault()
            Return host
        End Function

        Friend Overrides Function ShownDocuments() As IEnumerable(Of Document)
            Return If(_Document Is Nothing, New Document() {}, New Document() {_Document})
        End Function
    End Class

    ''' <summary>What the containers that show several documents share.</summary>
    Public MustInherit Class DocumentGroup
        Inherits BaseContentContainer

        Private ReadOnly _Items As DocumentCollection
        Private ReadOnly _Properties As New ContentContainerProperties
        Private ReadOnly _Lengths As New Dictionary(Of Document, Integer)
        Private _Selected As Document

        Public Event SelectionChanged As DocumentEventHandler

        Public Sub New()
            _Items = New DocumentCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
            _Items = New DocumentCollection(Me)
        End Sub

        Public ReadOnly Property Items As DocumentCollection
            Get
                Return _Items
            End Get
        End Property

        Public ReadOnly Property Properties As ContentContainerProperties
            Get
                Return _Properties
            End Get
        End Property

        Public ReadOnly Property SelectedDocument As Document
            Get
                If _Selected Is Nothing OrElse Not _Items.Contains(_Selected) Then Return _Items.FirstOrDefault()
                Return _Selected
            End Get
        End Property

        Public Function SetSelected(document As Document) As Boolean
            If document Is Nothing OrElse Not _Items.Contains(document) Then Return False
            If _Selected Is document Then Return True
            Dim old = SelectedDocument
            _Selected = document
            OnSelectionChanged(old, document)
            Return True
        End Function

        ''' <summary>Selects the document (selected True) or leaves the selection as it is.</summary>
        Public Function SetSelected(document As Document, selected As Boolean) As Boolean
            Return selected AndAlso SetSelected(document)
        End Function

        Friend Overridable Sub OnSelectionChanged(old As Document, document As Document)
            RaiseEvent SelectionChanged(Me, New DocumentEventArgs(document))
            RefreshIfActive()
        End Sub

        ''' <summary>The document whose control is control, or Nothing.</summary>
        Public Function GetDocument(control As Control) As Document
            Return _Items.FirstOrDefault(Function(d) d.Control Is control)
        End Function

        ''' <summary>The document at index in Items, or Nothing.</summary>
        Public Function GetDocument(index As Integer) As Document
            Return If(index >= 0 AndAlso index < _Items.Count, _Items(index), Nothing)
        End Function

        ''' <summary>Sets the width (or height) in pixels that the document takes beside the others.</summary>
        Public Sub SetLength(document As Document, length As Integer)
            If document Is Nothing Then Return
            _Lengths(document) = Math.Max(1, length)
            RefreshIfActive()
        End Sub

        ''' <summary>The length set for the document, or 0 when it shares the free space.</summary>
        Public Function GetLength(document As Document) As Integer
            Dim l As Integer
            If document Is Nothing Then Return 0
            Return If(_Lengths.TryGetValue(document, l), l, 0)
        End Function

        Friend Overrides Function ActiveDocument() As Document
            Return SelectedDocument
        End Function

        ''' <summary>The documents side by side, each taking its length's share.</summary>
        Protected Function CreateSideBySide(view As WindowsUIView, docs As IList(Of Document)) As Control
            Dim vertical = _Properties.Orientation = Orientation.Vertical
            Dim table As New TableLayoutPanel With {.Dock = DockStyle.Fill, .Padding = _Properties.Margin.GetValueOrDefault()}
            If vertical Then
                table.ColumnCount = 1
                table.RowCount = Math.Max(1, docs.Count)
                table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
            Else
                table.RowCount = 1
                table.ColumnCount = Math.Max(1, docs.Count)
                table.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
            End If
            Dim free = docs.Where(Function(d) GetLength(d) = 0).ToList()
            Dim lastFills = free.Count = 0
            For i = 0 To docs.Count - 1
                Dim length = GetLength(docs(i))
                Dim type = If(length > 0 AndAlso Not (lastFills AndAlso i = docs.Count - 1), SizeType.Absolute, SizeType.Percent)
                Dim size = If(type = SizeType.Absolute, CSng(length), CSng(100.0 / Math.Max(1, free.Count)))
                If vertical Then table.RowStyles.Add(New RowStyle(type, size)) Else table.ColumnStyles.Add(New ColumnStyle(type, size))
                Dim host = DocumentHost(view, docs(i))
                Dim doc = docs(i)
                AddHandler host.Enter, Sub() SetSelected(doc)
                If vertical Then table.Controls.Add(host, 0, i) Else table.Controls.Add(host, i, 0)
            Next
            Return table
        End Function

        ''' <summary>One tab per document; a tab's control is asked for when the tab is first shown.</summary>
        Protected Function CreateTabs(view As WindowsUIView) As Control
            Dim tabs As New TabControl With {.Dock = DockStyle.Fill}
            If _Properties.Orientation = Orientation.Vertical Then tabs.Alignment = TabAlignment.Left
            For Each doc In _Items
                Dim tp As New TabPage(If(doc.Caption, doc.ControlName)) With {.Tag = doc}
                tabs.TabPages.Add(tp)
            Next
            Dim fill = Function(tp As TabPage) As Boolean
                           If tp Is Nothing OrElse tp.Controls.Count > 0 Then Return False
                           tp.Controls.Add(DocumentHost(view, CType(tp.Tag, Document)))
                           Return True
                       End Function
            Dim sel = SelectedDocument
            For Each tp As TabPage In tabs.TabPages
                If tp.Tag Is sel Then tabs.SelectedTab = tp
            Next
            fill(tabs.SelectedTab)
            AddHandler tabs.SelectedIndexChanged, Sub()
                                                      If tabs.SelectedTab Is Nothing Then Return
                                                      Dim old = SelectedDocument
                                                      Dim doc = CType(tabs.SelectedTab.Tag, Document)
                                                      If fill(tabs.SelectedTab) Then view.RaiseControlShown(doc)
                                                      If doc IsNot old Then
                                                          _Selected = doc
                                                          RaiseEvent SelectionChanged(Me, New DocumentEventArgs(doc))
                                                          view.RaiseDocumentDeactivated(old)
                                                          view.RaiseDocumentActivated(doc)
                                                      End If
                                                  End Sub
            Return tabs
        End Function
    End Class

    ''' <summary>Documents as tabs; one shown at a time.</summary>
    Public Class PageGroup
        Inherits DocumentSelector

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>
        ''' Unlike the DevExpress PageGroup, which paints its own page headers, this stub shows its
        ''' documents on a standard Windows Forms TabControl. The tabs move to the left side when
        ''' Properties.Orientation is Vertical.
        ''' </summary>
        Friend Overrides Function CreateContent(view As WindowsUIView) As Control
            Return CreateTabs(view)
        End Function

        Friend Overrides Function ShownDocuments() As IEnumerable(Of Document)
            Return If(SelectedDocument Is Nothing, New Document() {}, New Document() {SelectedDocument})
        End Function
    End Class

    ''' <summary>Documents as tabs with headers; one shown at a time.</summary>
    Public Class TabbedGroup
        Inherits PageGroup

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>All documents side by side in a row that scrolls.</summary>
    Public Class SlideGroup
        Inherits DocumentGroup

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>
        ''' Unlike the DevExpress SlideGroup, which shows its documents in a row that scrolls, this
        ''' stub puts them in a TableLayoutPanel that fits them all into the view without scrolling.
        ''' It also lays them out in a column when Properties.Orientation is Vertical.
        ''' </summary>
        Friend Overrides Function CreateContent(view As WindowsUIView) As Control
            Return CreateSideBySide(view, Items.ToList())
        End Function

        Friend Overrides Function ShownDocuments() As IEnumerable(Of Document)
            Return Items.ToList()
        End Function
    End Class

    ''' <summary>All documents side by side, splitting the screen; Flip and Rotate change their order and direction.</summary>
    Public Class SplitGroup
        Inherits DocumentGroup

        Private _Flipped As Boolean

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>
        ''' Like SlideGroup, this builds a plain TableLayoutPanel rather than DevExpress's own split
        ''' layout with splitters. The user cannot drag to resize the documents, and only lengths
        ''' set through SetLength change their sizes.
        ''' </summary>
        Friend Overrides Function CreateContent(view As WindowsUIView) As Control
            Dim docs = Items.ToList()
            If _Flipped Then docs.Reverse()
            Return CreateSideBySide(view, docs)
        End Function

        Friend Overrides Function ShownDocuments() As IEnumerable(Of Document)
            Return Items.ToList()
        End Function

        Friend Overrides Function OwnActions() As IEnumerable(Of IContentContainerAction)
            Return New IContentContainerAction() {SplitGroupAction.Flip, SplitGroupAction.Rotate}
        End Function

        Friend Sub Flip()
            _Flipped = Not _Flipped
            RefreshIfActive()
        End Sub

        Friend Sub Rotate()
            Properties.Orientation = If(Properties.Orientation = Orientation.Horizontal, Orientation.Vertical, Orientation.Horizontal)
            RefreshIfActive()
        End Sub
    End Class

    ''' <summary>A container shown as a modal dialog over the view: its document's control or its Action's caption, description and commands.</summary>
    Public Class Flyout
        Inherits BaseContentContainer

        Private _Document As Document
        Private ReadOnly _Properties As New ContentContainerProperties

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public ReadOnly Property Properties As ContentContainerProperties
            Get
                Return _Properties
            End Get
        End Property

        Public Property Action As FlyoutAction
        Public Property FlyoutButtons As MessageBoxButtons = MessageBoxButtons.OK

        ''' <summary>What the user chose the last time the flyout was shown.</summary>
        Public Property Result As DialogResult = DialogResult.None

        Public Property Document As Document
            Get
                Return _Document
            End Get
            Set(value As Document)
                _Document = value
            End Set
        End Property

        Friend Overrides Function CreateContent(view As WindowsUIView) As Control
            Return DocumentHost(view, _Document)
        End Function

        Friend Overrides Function ShownDocuments() As IEnumerable(Of Document)
            Return If(_Document Is Nothing, New Document() {}, New Document() {_Document})
        End Function
    End Class

End Namespace
