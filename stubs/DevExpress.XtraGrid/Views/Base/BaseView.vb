' Stand-in for the XtraGrid base views: a view shows a GridControl's rows and keeps its layout as XML.
Imports System.ComponentModel
Imports System.IO
Imports System.Xml.Linq
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum

    Public MustInherit Class BaseView
        Inherits Component

        Private _gridControl As GridControl
        Private _updateCount As Integer

        ''' The control that shows the view's rows.
        Public Property GridControl As GridControl
            Get
                Return _gridControl
            End Get
            Set(value As GridControl)
                If value Is _gridControl Then Return
                _gridControl = value
                If value IsNot Nothing AndAlso Not value.ViewCollection.Contains(Me) Then value.ViewCollection.Add(Me)
                OnGridControlChanged()
            End Set
        End Property

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property ViewCaption As String = ""
        Public Property LevelName As String = ""
        Public Property Visible As Boolean = True
        Public Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles

        ''' The master view of a detail view, and the master row it shows the details of.
        Public Property ParentView As BaseView
        Public Property SourceRow As Object
        Public Property SourceRowHandle As Integer = GridControl.InvalidRowHandle

        ''' 0 for the main view, one more for each master level above a detail view.
        Public ReadOnly Property DetailLevel As Integer
            Get
                Return If(ParentView Is Nothing, 0, ParentView.DetailLevel + 1)
            End Get
        End Property

        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler

        Protected Friend Overridable Sub OnGridControlChanged()
        End Sub

        Protected Friend Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Protected Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Public Overridable ReadOnly Property DataSource As Object
            Get
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property IsUpdateLocked As Boolean
            Get
                Return _updateCount > 0
            End Get
        End Property

        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub

        Public Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then RefreshData()
        End Sub

        Public Sub BeginDataUpdate()
            BeginUpdate()
        End Sub

        Public Sub EndDataUpdate()
            EndUpdate()
        End Sub

        Public Overridable Sub RefreshData()
        End Sub

        Public Sub Focus()
            _gridControl?.Focus()
        End Sub

        Public Function IsFocusedView() As Boolean
            Return _gridControl IsNot Nothing AndAlso _gridControl.FocusedView Is Me
        End Function

        ''' The control that shows this view inside the GridControl (made when first needed).
        Friend Overridable Function GetDisplayControl() As System.Windows.Forms.Control
            Return Nothing
        End Function

#Region "Layout"

        Public Sub SaveLayoutToXml(xmlFile As String)
            SaveLayoutToXml(xmlFile, OptionsLayoutBase.FullLayout)
        End Sub

        Public Sub SaveLayoutToXml(xmlFile As String, options As OptionsLayoutBase)
            Using fs As New FileStream(xmlFile, FileMode.Create, FileAccess.Write)
                SaveLayoutToStream(fs, options)
            End Using
        End Sub

        Public Sub RestoreLayoutFromXml(xmlFile As String)
            RestoreLayoutFromXml(xmlFile, OptionsLayoutBase.FullLayout)
        End Sub

        Public Sub RestoreLayoutFromXml(xmlFile As String, options As OptionsLayoutBase)
            Using fs As New FileStream(xmlFile, FileMode.Open, FileAccess.Read)
                RestoreLayoutFromStream(fs, options)
            End Using
        End Sub

        Public Sub SaveLayoutToStream(stream As Stream)
            SaveLayoutToStream(stream, OptionsLayoutBase.FullLayout)
        End Sub

        Public Sub SaveLayoutToStream(stream As Stream, options As OptionsLayoutBase)
            ' The options argument is ignored in this stub, which always writes the whole layout
            ' as its own small XML. In XtraGrid, the layout options choose which parts of the
            ' layout are saved and restored.
            Dim root As New XElement("Layout", New XAttribute("View", Me.GetType().Name), New XAttribute("Name", If(Name, "")))
            WriteLayout(root)
            Dim doc As New XDocument(root)
            doc.Save(stream)
        End Sub

        Public Sub RestoreLayoutFromStream(stream As Stream)
            RestoreLayoutFromStream(stream, OptionsLayoutBase.FullLayout)
        End Sub

        Public Sub RestoreLayoutFromStream(stream As Stream, options As OptionsLayoutBase)
            ' A file that is not XML throws XmlException, as the callers expect.
            Dim doc = XDocument.Load(stream)
            BeginUpdate()
            Try
                ReadLayout(doc.Root)
            Finally
                EndUpdate()
            End Try
        End Sub

        Protected Friend Overridable Sub WriteLayout(root As XElement)
        End Sub

        Protected Friend Overridable Sub ReadLayout(root As XElement)
        End Sub

#End Region

    End Class

End Namespace
