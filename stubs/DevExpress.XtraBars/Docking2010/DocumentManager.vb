' Stand-in for DevExpress.XtraBars.Docking2010.DocumentManager and its views' base types: the view is shown in the container form.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Docking2010

    ''' <summary>Holds a view and shows it inside ContainerControl.</summary>
    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize

        Private _ContainerControl As ContainerControl
        Private _View As Views.WindowsUI.WindowsUIView
        Private ReadOnly _ViewCollection As New Views.BaseViewCollection()
        Private _Initializing As Boolean

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Only stored here: nothing in this stub reads it. In DevExpress the setting decides
        ''' whether the manager's documents appear as thumbnails in the Windows taskbar.
        ''' </summary>
        Public Property ShowThumbnailsInTaskBar As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default

        ''' <summary>The image collection of the documents' and buttons' image indexes.</summary>
        Public Property Images As Object

        ''' <summary>The form that holds ContainerControl.</summary>
        Public ReadOnly Property MdiParent As Form
            Get
                ' Read-only in this stub and worked out from ContainerControl. It gives the
                ' container itself when that is a Form, the form it sits on otherwise, and Nothing
                ' when no container is set. In DevExpress, MdiParent can also be set, and setting
                ' it is how a manager is tied to an MDI parent form.
                Return If(_ContainerControl Is Nothing, Nothing, If(TryCast(_ContainerControl, Form), _ContainerControl.FindForm()))
            End Get
        End Property

        ''' <summary>Redraws the view's container.</summary>
        Public Sub Update()
            If _ContainerControl IsNot Nothing Then _ContainerControl.Refresh()
        End Sub

        Public ReadOnly Property ViewCollection As Views.BaseViewCollection
            Get
                Return _ViewCollection
            End Get
        End Property

        Public Property ContainerControl As ContainerControl
            Get
                Return _ContainerControl
            End Get
            Set(value As ContainerControl)
                If _ContainerControl Is value Then Return
                If _View IsNot Nothing AndAlso _ContainerControl IsNot Nothing Then _View.DetachHost()
                _ContainerControl = value
                Attach()
            End Set
        End Property

        ''' <summary>The view shown in ContainerControl (the project uses the WindowsUIView alone).</summary>
        Public Property View As Views.WindowsUI.WindowsUIView
            Get
                Return _View
            End Get
            Set(value As Views.WindowsUI.WindowsUIView)
                If _View Is value Then Return
                If _View IsNot Nothing Then _View.DetachHost()
                _View = value
                If value IsNot Nothing Then
                    value.SetManager(Me)
                    If Not _ViewCollection.Contains(value) Then _ViewCollection.Add(value)
                End If
                Attach()
            End Set
        End Property

        Private Sub Attach()
            If _Initializing OrElse _View Is Nothing OrElse _ContainerControl Is Nothing Then Return
            _View.AttachHost(_ContainerControl)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _Initializing = False
            For Each v As Views.BaseView In _ViewCollection
                v.SetManager(Me)
            Next
            Attach()
        End Sub
    End Class

    Public Enum DocumentManagerStringId
        CommandClose
        CommandCloseAll
        CommandBack
        CommandExit
        CommandFlip
        CommandRotate
        CommandHome
        CommandNavigate
        CommandOverview
        CommandSearch
        CommandTileSizeFlyoutPanel
        CommandDetail
        CommandDocumentSelector
        CommandMinimize
        CommandMaximize
        CommandRestore
    End Enum

    ''' <summary>Gives the texts the views show; an application replaces it through Active.</summary>
    Public Class DocumentManagerLocalizer
        Private Shared _Active As DocumentManagerLocalizer

        Public Shared Property Active As DocumentManagerLocalizer
            Get
                If _Active Is Nothing Then _Active = New DocumentManagerLocalizer
                Return _Active
            End Get
            Set(value As DocumentManagerLocalizer)
                _Active = value
            End Set
        End Property

        Public Overridable Function GetLocalizedString(id As DocumentManagerStringId) As String
            Dim name = id.ToString()
            ' This stub gives the enum name with its leading "Command" cut off, with no spacing or
            ' translation. For example, CommandCloseAll gives "CloseAll". DevExpress's default
            ' localizer gives readable display texts instead.
            Return If(name.StartsWith("Command"), name.Substring(7), name)
        End Function

        ''' <summary>The text for id, or fallback when the active localizer gives none.</summary>
        Friend Shared Function Text(id As DocumentManagerStringId, fallback As String) As String
            Dim s As String = Nothing
            Try
                s = Active.GetLocalizedString(id)
            Catch
            End Try
            Return If(String.IsNullOrEmpty(s), fallback, s)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Base

    Public Interface INamed
        Property Name As String
    End Interface

    ''' <summary>A list that reports what is added and removed.</summary>
    Public Class BaseMutableList(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(items As IEnumerable(Of T))
            If items Is Nothing Then Return
            For Each element In items
                Add(element)
            Next
        End Sub

        Public Sub RemoveRange(items As IEnumerable(Of T))
            If items Is Nothing Then Return
            For Each element In items.ToList()
                Remove(element)
            Next
        End Sub

        Public Function ToArray() As T()
            Return Items.ToArray()
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            OnItemAdded(item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            OnItemRemoved(item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            Dim old = Me(index)
            MyBase.SetItem(index, item)
            OnItemRemoved(old)
            OnItemAdded(item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim old = Items.ToList()
            MyBase.ClearItems()
            For Each element In old
                OnItemRemoved(element)
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnItemAdded(item As T)
        End Sub

        Protected Overridable Sub OnItemRemoved(item As T)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views

    Public Enum DockingViewStyle
        [Default]
        Light
    End Enum

    Public Class BaseViewCollection
        Inherits Base.BaseMutableList(Of BaseView)
    End Class

    Public Class BaseDocumentCollection
        Inherits Base.BaseMutableList(Of BaseDocument)
    End Class

    ''' <summary>A document: a control the view shows, given at once or asked for through QueryControl by ControlName.</summary>
    Public Class BaseDocument
        Inherits Component
        Implements ISupportInitialize

        Private _Control As Control

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Caption As String
        Public Property Image As Image
        Public Property Tag As Object
        Public Property ControlName As String
        Public Property ControlTypeName As String
        Public Property Header As Object

        Public ReadOnly Property Manager As DocumentManager
            Get
                Return If(View Is Nothing, Nothing, View.Manager)
            End Get
        End Property

        ''' <summary>The view the document was added to.</summary>
        Friend Property View As BaseView

        ''' <summary>True when the control was handed in directly, so the view never releases it.</summary>
        Friend Property FixedControl As Boolean

        Public Property Control As Control
            Get
                Return _Control
            End Get
            Set(value As Control)
                _Control = value
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return If(Caption, If(ControlName, MyBase.ToString()))
        End Function

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DocumentEventArgs
        Inherits EventArgs

        Public Sub New(document As BaseDocument)
            Me.Document = document
        End Sub

        Public ReadOnly Property Document As BaseDocument
    End Class

    Public Class DocumentCancelEventArgs
        Inherits CancelEventArgs

        Public Sub New(document As BaseDocument)
            Me.Document = document
        End Sub

        Public ReadOnly Property Document As BaseDocument
    End Class

    Public Class QueryControlEventArgs
        Inherits EventArgs

        Public Sub New(document As BaseDocument)
            Me.Document = document
        End Sub

        Public ReadOnly Property Document As BaseDocument
        Public Property Control As Control
    End Class

    Public Class DeferredControlLoadEventArgs
        Inherits EventArgs

        Public Sub New(document As BaseDocument, control As Control)
            Me.Document = document
            Me.Control = control
        End Sub

        Public ReadOnly Property Document As BaseDocument
        Public ReadOnly Property Control As Control
    End Class

    Public Class ControlReleasingEventArgs
        Inherits DeferredControlLoadEventArgs

        Public Sub New(document As BaseDocument, control As Control, keepControl As Boolean)
            MyBase.New(document, control)
            Me.KeepControl = keepControl
        End Sub

        Public Property KeepControl As Boolean
    End Class

    Public Delegate Sub QueryControlEventHandler(sender As Object, e As QueryControlEventArgs)
    Public Delegate Sub DeferredControlLoadEventHandler(sender As Object, e As DeferredControlLoadEventArgs)
    Public Delegate Sub ControlReleasingEventHandler(sender As Object, e As ControlReleasingEventArgs)
    Public Delegate Sub DocumentEventHandler(sender As Object, e As DocumentEventArgs)
    Public Delegate Sub DocumentCancelEventHandler(sender As Object, e As DocumentCancelEventArgs)

    ''' <summary>What every view shares: its manager, its documents, and the asking for and releasing of their controls.</summary>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _Manager As DocumentManager
        Private ReadOnly _Documents As New BaseDocumentCollection()

        Public Event QueryControl As QueryControlEventHandler
        Public Event ControlLoaded As DeferredControlLoadEventHandler
        Public Event ControlShown As DeferredControlLoadEventHandler
        Public Event ControlReleasing As ControlReleasingEventHandler
        Public Event ControlReleased As DeferredControlLoadEventHandler
        Public Event DocumentActivated As DocumentEventHandler
        Public Event DocumentDeactivated As DocumentEventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Private _Caption As String

        ''' <summary>The view's caption; a WindowsUIView shows it in its header when the active container has none.</summary>
        Public Property Caption As String
            Get
                Return _Caption
            End Get
            Set(value As String)
                _Caption = value
                OnCaptionChanged()
            End Set
        End Property

        Friend Overridable Sub OnCaptionChanged()
        End Sub

        Public Property Style As DockingViewStyle

        Public ReadOnly Property Manager As DocumentManager
            Get
                Return _Manager
            End Get
        End Property

        Public ReadOnly Property Documents As BaseDocumentCollection
            Get
                Return _Documents
            End Get
        End Property

        Friend Sub SetManager(manager As DocumentManager)
            _Manager = manager
        End Sub

        Friend MustOverride Sub AttachHost(host As ContainerControl)
        Friend MustOverride Sub DetachHost()

        Protected Overridable Function CreateDocument(control As Control) As BaseDocument
            Return New BaseDocument()
        End Function

        ''' <summary>Adds a document that shows control.</summary>
        Friend Function AddDocumentCore(control As Control) As BaseDocument
            Dim doc = CreateDocument(control)
            doc.Control = control
            doc.FixedControl = control IsNot Nothing
            If control IsNot Nothing Then
                If String.IsNullOrEmpty(doc.ControlName) Then doc.ControlName = control.Name
                If String.IsNullOrEmpty(doc.Caption) Then doc.Caption = control.Text
            End If
            doc.View = Me
            _Documents.Add(doc)
            Return doc
        End Function

        ''' <summary>Adds a document that shows control under caption.</summary>
        Friend Function AddDocumentCore(control As Control, caption As String) As BaseDocument
            Dim doc = AddDocumentCore(control)
            If caption IsNot Nothing Then doc.Caption = caption
            Return doc
        End Function

        ''' <summary>Adds a document whose control QueryControl gives when it is first shown.</summary>
        Friend Function AddDocumentCore(caption As String, controlName As String) As BaseDocument
            Dim doc = CreateDocument(Nothing)
            doc.Caption = caption
            doc.ControlName = controlName
            doc.View = Me
            _Documents.Add(doc)
            Return doc
        End Function

        ''' <summary>Makes sure the document has its control, asking QueryControl for it when it has none.</summary>
        Friend Function EnsureControl(doc As BaseDocument) As Control
            If doc Is Nothing Then Return Nothing
            If doc.View Is Nothing Then doc.View = Me
            If Not _Documents.Contains(doc) Then _Documents.Add(doc)
            If doc.Control Is Nothing OrElse doc.Control.IsDisposed Then
                Dim e As New QueryControlEventArgs(doc)
                RaiseEvent QueryControl(Me, e)
                doc.Control = e.Control
                If doc.Control IsNot Nothing Then RaiseEvent ControlLoaded(Me, New DeferredControlLoadEventArgs(doc, doc.Control))
            End If
            Return doc.Control
        End Function

        Friend Sub RaiseControlShown(doc As BaseDocument)
            If doc IsNot Nothing AndAlso doc.Control IsNot Nothing Then RaiseEvent ControlShown(Me, New DeferredControlLoadEventArgs(doc, doc.Control))
        End Sub

        Friend Sub RaiseDocumentActivated(doc As BaseDocument)
            If doc IsNot Nothing Then RaiseEvent DocumentActivated(Me, New DocumentEventArgs(doc))
        End Sub

        Friend Sub RaiseDocumentDeactivated(doc As BaseDocument)
            If doc IsNot Nothing Then RaiseEvent DocumentDeactivated(Me, New DocumentEventArgs(doc))
        End Sub

        ''' <summary>Takes the document's control off the screen; unless ControlReleasing keeps it, the document forgets it.</summary>
        Friend Sub ReleaseControl(doc As BaseDocument)
            If doc Is Nothing OrElse doc.Control Is Nothing Then Return
            Dim ctl = doc.Control
            If ctl.Parent IsNot Nothing Then ctl.Parent.Controls.Remove(ctl)
            If doc.FixedControl Then Return
            Dim e As New ControlReleasingEventArgs(doc, ctl, False)
            RaiseEvent ControlReleasing(Me, e)
            If Not e.KeepControl Then
                doc.Control = Nothing
                RaiseEvent ControlReleased(Me, New DeferredControlLoadEventArgs(doc, ctl))
            End If
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
