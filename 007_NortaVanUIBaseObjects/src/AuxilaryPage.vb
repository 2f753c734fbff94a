' Shows a grid page listing the persistent objects described by one XPO class info, and edits them
' in a record editor hosted in a flyout. The grid control and the editor are built lazily by
' reflection from the loaded BaseObjects assembly, each receiving the class info. Construction
' runs Initialize, which reads Control first, so the grid and its double-click handler exist
' before the page is shown. The Insert and Modify buttons, and double-clicking a row, load the
' editor and activate the flyout. Closing the flyout with OK commits the edited object's nested
' unit of work and reloads the grid's collection.
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraGrid
Imports NortaVan.Data

Public Class AuxilaryPage
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Implements DevExpress.XtraBars.Docking2010.Views.WindowsUI.ISupportNavigation
    ''' <summary>
    ''' Both assemblies are loaded by name when each page is constructed. Control and Editor create
    ''' their types from BaseObjects.
    ''' </summary>
    Public BaseObjects As Reflection.Assembly = System.AppDomain.CurrentDomain.Load("NortaVan.UI.BaseObjects")
    Public Persistents As Reflection.Assembly = System.AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
    Private infos As DevExpress.Xpo.Metadata.ReflectionClassInfo
    ''' <summary>
    ''' Casts the grid's data source to XPCollection, so any other data source type makes this cast
    ''' throw.
    ''' </summary>
    Private ReadOnly Property Datasource() As DevExpress.Xpo.XPCollection
        Get
            Return CType(Control.GridControl.Datasource, DevExpress.Xpo.XPCollection)
        End Get
    End Property

    Private ReadOnly Property Session() As DevExpress.Xpo.Session
        Get
            Dim ds = Datasource
            Return ds.Session
        End Get
    End Property

    Public Sub New(ByVal Infos As DevExpress.Xpo.Metadata.ReflectionClassInfo)
        MyBase.New(UIHelper.Manager.Container)
        Me.infos = Infos
        ' Fly builds its own name from this one. For example, a class info named "A.B.Customer"
        ' gives the page "idx_A.B.Customer" and its flyout "Fly_idx_A.B.Customer".
        Name = String.Format("idx_{0}", Infos.FullName)
        Initialize()
    End Sub

    Public Sub New(ByVal Infos As Type)
        MyBase.New(UIHelper.Manager.Container)
        ' Strips the model namespace to get the lookup key. For example, type
        ' NortaVan.Data.PersistentObjects.Model.Customer looks up "Customer", while the page Name
        ' still uses the type's full name.
        Me.infos = Data.Controler.dbHelper.ClassInfos(Infos.FullName.Replace("NortaVan.Data.PersistentObjects.Model.", ""))
        Name = String.Format("idx_{0}", Infos.FullName)
        Initialize()
    End Sub

    Private Sub Initialize()

        ' Reading Control here creates the grid instance on first access and wires its
        ' double-click handler.
        Document = UIHelper.Manager.View.AddDocument(Control, vbNullString)
        Subtitle = infos.TableName
        ' The order matters because Page_ButtonClick maps each button's index to ButtonEnum: 0 is
        ' Insert, 1 Modify, 2 Delete, 3 Print. Reordering or adding buttons here changes which
        ' action runs.
        Buttons.Add(New DevExpress.XtraBars.Docking2010.WindowsUIButton("Προσθήκη", DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton))
        Buttons.Add(New DevExpress.XtraBars.Docking2010.WindowsUIButton("Μεταβολή", DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton))
        Buttons.Add(New DevExpress.XtraBars.Docking2010.WindowsUIButton("Διαγραφή", DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton))
        Buttons.Add(New DevExpress.XtraBars.Docking2010.WindowsUIButton("Εκτύπωση", DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton))
        UIHelper.Manager.View.ContentContainers.Add(Me)
        AddHandler ButtonClick, New DevExpress.XtraBars.Docking2010.ButtonEventHandler(AddressOf Page_ButtonClick)

    End Sub

    ''' <summary>
    ''' Set from the grid control's GridView inside the Control getter. WithEvents lets the Handles
    ''' clauses below bind to it.
    ''' </summary>
    Friend WithEvents View As DevExpress.XtraGrid.Views.Grid.GridView
    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim v = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' Converts the screen mouse position to grid client coordinates, so the hit test acts only
        ' when the double-click lands on a row or cell.
        Dim h = v.GridControl.PointToClient(Control.MousePosition)
        Dim GridHitInfo = v.CalcHitInfo(h)
        If (GridHitInfo.InRow OrElse GridHitInfo.InRowCell) Then
            Editor.AssignDataSource(v.GetFocusedRow())
            Manager.View.ActivateContainer(Fly)
        End If
    End Sub

    Private _Control
    ''' <summary>
    ''' Late-bound: members such as GridView and GridControl are resolved at run time. The instance
    ''' is created by case-insensitive type-name lookup, with infos as its only constructor
    ''' argument.
    ''' </summary>
    Private ReadOnly Property Control
        Get
            If (_Control Is Nothing) Then
                _Control = BaseObjects.CreateInstance("NortaVan.UI.BaseObjects.oIndex", True, Reflection.BindingFlags.Default, Nothing, {infos}, Nothing, Nothing)
                View = _Control.GridView
                AddHandler View.DoubleClick, AddressOf GridView_DoubleClick
            End If
            Return _Control
        End Get
    End Property

    Public Sub OnNavigatedFrom(args As DevExpress.XtraBars.Docking2010.Views.WindowsUI.INavigationArgs) Implements DevExpress.XtraBars.Docking2010.Views.WindowsUI.ISupportNavigation.OnNavigatedFrom
    End Sub

    Public Sub OnNavigatedTo(args As DevExpress.XtraBars.Docking2010.Views.WindowsUI.INavigationArgs) Implements DevExpress.XtraBars.Docking2010.Views.WindowsUI.ISupportNavigation.OnNavigatedTo
    End Sub

    Private ReadOnly Property pName() As String
        Get
            ' Returns the last dot-separated segment, so "A.B.Customer" gives "Customer".
            Dim nms = infos.FullName.Split(".")
            Return nms(nms.Count - 1)
        End Get
    End Property

    Private Enum ButtonEnum
        Insert
        Modify
        Delete
        Print
    End Enum

    Private Sub Page_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
        Dim pg As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page = CType(sender, DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page)

        ' IndexOf returns -1 for a button not in the collection, which matches no case.
        Select Case pg.Buttons.IndexOf(e.Button)
            Case ButtonEnum.Insert
                ' Insert passes Nothing to the editor, while Modify passes the grid's focused row.
                Editor.AssignDataSource(Nothing)
                Manager.View.ActivateContainer(Fly)
            Case ButtonEnum.Modify
                Editor.AssignDataSource(Control.GridView.GetRow(Control.GridView.FocusedRowHandle))
                Manager.View.ActivateContainer(Fly)
            Case ButtonEnum.Delete

            Case ButtonEnum.Print
        End Select
    End Sub

    Private _fly As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Flyout
    Private ReadOnly Property Fly() As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Flyout
        Get
            ' The flyout and its handler are created only once. The handler is attached to the
            ' view's FlyoutHidden, which is raised for every flyout in the view, so FlyoutHidden
            ' checks which flyout closed.
            If (_fly Is Nothing) Then
                Dim Name As String = String.Format("Fly_{0}", Me.Name)
                _fly = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Flyout(MyBase.Manager.Container) With {.Name = Name, .Caption = infos.TableName}
                _fly.Document = Manager.View.AddDocument(Editor, vbNullString)
                _fly.Caption = infos.TableName
                _fly.Subtitle = infos.TableName
                _fly.FlyoutButtons = System.Windows.Forms.MessageBoxButtons.OKCancel
                MyBase.Manager.View.ContentContainers.Add(_fly)
                AddHandler CType(MyBase.Manager.View, DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView).FlyoutHidden, New DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutResultEventHandler(AddressOf FlyoutHidden)
            End If
            Return _fly
        End Get
    End Property

    Private Function canExecuteFunction() As Boolean
        Return True
    End Function

    Private Sub actionFunction()
        DevExpress.XtraEditors.XtraMessageBox.Show("abcd")
    End Sub

    Private _editor
    Private ReadOnly Property Editor
        Get
            If (_editor Is Nothing) Then
                ' Created once and reused for every insert or edit. It receives the class info and
                ' True as constructor arguments.
                _editor = BaseObjects.CreateInstance("NortaVan.UI.BaseObjects.oRecordEditor", True, Reflection.BindingFlags.Default, Nothing, {infos, True}, Nothing, Nothing)
                _editor.width = 500
                _editor.Height = 500
            End If
            Return _editor
        End Get
    End Property

    ''' <summary>
    ''' Acts only when this page's flyout closes with OK; Cancel commits nothing here.
    ''' </summary>
    Private Sub FlyoutHidden(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.FlyoutResultEventArgs)
        If CType(sender, DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView).ActiveFlyoutContainer Is Fly Then
            If e.Result = System.Windows.Forms.DialogResult.OK Then
                If Editor.LayoutControl.ActiveControl IsNot Nothing Then
                    ' Validating the editor that owns the focused inner control pushes a pending
                    ' value into the object before the commit.
                    CType(Editor.LayoutControl.ActiveControl.Parent, DevExpress.XtraEditors.BaseEdit).DoValidate()
                End If

                Dim dt = CType(Editor.Datasource, DevExpress.Xpo.XPCustomObject)
                ' The edited object's session must be a NestedUnitOfWork, or this cast throws.
                ' Committing here pushes the changes to its parent session.
                CType(dt.Session, DevExpress.Xpo.NestedUnitOfWork).CommitChanges()
                ' Reloading makes the grid show the committed changes.
                CType(Control.GridControl.datasource, DevExpress.Xpo.XPCollection).Reload()
            End If
        End If
    End Sub


	Private Sub View_RowCellClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles View.RowCellClick
	End Sub

	Private Sub View_RowClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles View.RowClick
	End Sub

End Class
