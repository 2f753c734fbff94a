Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler

''' <summary>
''' The list counterpart of EditorPage: a WindowsUI page hosting one oIndex document, the grid of
''' the records of one persistent class. A double-click or Enter opens the record in an editor,
''' Add opens a new record. A page given a source editor (oGridLookupEdit) is a search page that
''' picks a record for that editor. Every constructor registers the page in the view.
''' </summary>
Public Class IndexPage
    Inherits DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page

    Private _Assembly As Reflection.Assembly
    Private _Infos As XPClassInfo
    Private _HelperType As Type
    Private _isCustomIndex As Boolean
    Private _LoadData As Boolean = True
    Private _Keep As Boolean = True
    Private _ViewName As String
    Private _SourceObject As Object
    Private _uow As oUnitOfWork

    ''' <summary>
    ''' The records of the page are filtered by this criteria when it is set, else by Year.
    ''' </summary>
    Public FixedCriteria As CriteriaOperator

    ''' <summary>
    ''' The year whose records are listed; 0 lists every record. Classes with an IndexPageFilter
    ''' member start on the current year.
    ''' </summary>
    Public Year As Short

#Region "Constructors"

    ''' <summary>
    ''' A page whose list is filled by the given index helper type (isCustomIndex) or loaded by year.
    ''' </summary>
    Public Sub New(Manager As DocumentManager, Info As XPClassInfo, HelperType As Type, isCustomIndex As Boolean, LoadData As Boolean)
        Me.New(Nothing, Manager, Info, HelperType, isCustomIndex, LoadData, Nothing, True, Nothing)
    End Sub

    ''' <summary>
    ''' A page whose index helper is looked up in Base; ViewName keeps a layout of its own.
    ''' </summary>
    Public Sub New(Manager As DocumentManager, Info As XPClassInfo, Base As Reflection.Assembly, HelperType As Type, LoadData As Boolean, Keep As Boolean, ViewName As String)
        Me.New(Base, Manager, Info, HelperType, False, LoadData, Nothing, Keep, ViewName)
    End Sub

    ''' <summary>
    ''' A page of the records that the Filter selects (for example the dependants of a record).
    ''' </summary>
    Public Sub New(Base As Reflection.Assembly, Manager As DocumentManager, Info As XPClassInfo, HelperType As Type, isCustomIndex As Boolean, LoadData As Boolean, Optional Filter As CriteriaOperator = Nothing)
        Me.New(Base, Manager, Info, HelperType, isCustomIndex, LoadData, Filter, True, Nothing)
    End Sub

    ''' <summary>
    ''' The search page of a lookup editor: a double-click picks the record for the editor.
    ''' </summary>
    Public Sub New(Manager As DocumentManager, Source As oGridLookupEdit)
        MyBase.New(Manager.Container)
        _SourceObject = Source
        Dim info As XPClassInfo = Nothing
        If TypeOf Source.Properties.DataSource Is XPCollection Then info = CType(Source.Properties.DataSource, XPCollection).ObjectClassInfo
        Initialize(Nothing, info, Nothing, False, True, Nothing, False, Nothing)
        IndexControl.IndexHelper = New oGridLookupEdit.searchIndexHelper(Source, IndexControl)
    End Sub

    Private Sub New(Base As Reflection.Assembly, Manager As DocumentManager, Info As XPClassInfo, HelperType As Type, isCustomIndex As Boolean, LoadData As Boolean, Filter As CriteriaOperator, Keep As Boolean, ViewName As String)
        MyBase.New(Manager.Container)
        Initialize(Base, Info, HelperType, isCustomIndex, LoadData, Filter, Keep, ViewName)
    End Sub

    Private Sub Initialize(Base As Reflection.Assembly, Info As XPClassInfo, HelperType As Type, isCustomIndex As Boolean, LoadData As Boolean, Filter As CriteriaOperator, Keep As Boolean, ViewName As String)
        _Assembly = Base
        _Infos = Info
        _HelperType = HelperType
        _isCustomIndex = isCustomIndex
        _LoadData = LoadData
        _Keep = Keep
        _ViewName = ViewName
        FixedCriteria = Filter
        Name = If(Info Is Nothing, "IndexPage", Info.FullName)
        If Info IsNot Nothing AndAlso Info.Members.Any(Function(m) m.FindAttributeInfo(GetType(IndexPageFilter)) IsNot Nothing) Then Year = CShort(Date.Today.Year)

        Subtitle = If(Info Is Nothing, "", UIHelper.LocalizedSubTitle(Info.TableName, 1))
        Document = UIHelper.View.AddDocument(New oIndex(Me, False, LoadData, ViewName) With {.Keep = Keep}, Subtitle)
        Document.Tag = Me
        ' The bar and the file menu come before the helper, which rearranges them.
        InitializeButtons()
        Actions.Add(New DelegatePopupMenuAction(Function(c) True) With {.Caption = "Αρχείο"})
        CType(Actions.Last, DelegatePopupMenuAction).Actions.Add(New DelegateAction(Function() True, AddressOf OnPrintButtonClick) With {.Caption = Captions.Buttons.ResourceManager.GetString(NortaVan.Core.General.Buttons.Print.ToString())})
        If Not Equals(HelperType, Nothing) Then
            IndexControl.IndexHelper = CType(Activator.CreateInstance(HelperType, IndexControl), IndexHelper)
        End If
        UIHelper.View.ContentContainers.Add(Me)
    End Sub

#End Region

#Region "Properties"

    Public ReadOnly Property Assembly As Reflection.Assembly
        Get
            Return _Assembly
        End Get
    End Property

    Public ReadOnly Property Infos As XPClassInfo
        Get
            Return _Infos
        End Get
    End Property

    Public ReadOnly Property isCustomIndex As Boolean
        Get
            Return _isCustomIndex
        End Get
    End Property

    ''' <summary>
    ''' The lookup editor this page searches for, or Nothing on a plain list page.
    ''' </summary>
    Public ReadOnly Property SourceObject As Object
        Get
            Return _SourceObject
        End Get
    End Property

    Public ReadOnly Property IndexControl As oIndex
        Get
            Return CType(CType(Document, DevExpress.XtraBars.Docking2010.Views.BaseDocument).Control, oIndex)
        End Get
    End Property

    Public ReadOnly Property Grid As GridControl
        Get
            Return IndexControl.GridControl
        End Get
    End Property

    ''' <summary>
    ''' The unit of work the custom lists of the page load into and commit.
    ''' </summary>
    Public ReadOnly Property uow As oUnitOfWork
        Get
            If Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Fills a custom list: the index helper's own data source when it gives one, else the
    ''' records of the class in the page's unit of work.
    ''' </summary>
    Public Sub AssignDatasource()
        Dim helper As Object = IndexControl.IndexHelper
        Dim method = If(helper Is Nothing, Nothing, helper.GetType.GetMethod("AssignDatasource", Type.EmptyTypes))
        If method IsNot Nothing Then
            method.Invoke(helper, Nothing)
        Else
            IndexControl.XpBindingSource.DataSource = New XPCollection(uow, Infos, FixedCriteria)
        End If
    End Sub

    ''' <summary>
    ''' Adds a button of the page, placed at Index.
    ''' </summary>
    Public Sub AddExtraButton(Button As NortaVan.Core.General.Buttons, Index As Integer)
        Buttons.Insert(Math.Min(Index, Buttons.Count), NewButton(Button))
    End Sub

    Private Sub InitializeButtons()
        Dim entry As oEntryMethod = If(Infos Is Nothing, Nothing, Infos.FindAttributeInfo(GetType(oEntryMethod)))
        Dim readOnlyClass As Boolean = entry IsNot Nothing AndAlso entry.Value = EntryMethod.ReadOnly
        If Not readOnlyClass AndAlso SourceObject Is Nothing Then
            Buttons.Add(NewButton(NortaVan.Core.General.Buttons.Add))
            Buttons.Add(NewButton(NortaVan.Core.General.Buttons.Edit))
            Buttons.Add(NewButton(NortaVan.Core.General.Buttons.Delete))
        End If
        Buttons.Add(NewButton(NortaVan.Core.General.Buttons.Refresh))
    End Sub

    Private Shared Function NewButton(B As NortaVan.Core.General.Buttons) As WindowsUIButton
        Return New WindowsUIButton With {
            .Caption = Captions.Buttons.ResourceManager.GetString(B.ToString()),
            .Image = Images.ButtonImages.ResourceManager.GetObject(B.ToString()),
            .Tag = B,
            .ImageLocation = DevExpress.XtraBars.Docking2010.ImageLocation.BeforeText}
    End Function

    Public Sub IndexPage_ButtonClick(sender As Object, e As ButtonEventArgs) Handles Me.ButtonClick
        If Not TypeOf CType(e.Button, WindowsUIButton).Tag Is NortaVan.Core.General.Buttons Then Exit Sub
        Select Case CType(CType(e.Button, WindowsUIButton).Tag, NortaVan.Core.General.Buttons)
            Case NortaVan.Core.General.Buttons.Add
                OnAddButtonClick()
            Case NortaVan.Core.General.Buttons.Edit
                OnEditButtonClick()
            Case NortaVan.Core.General.Buttons.Delete
                OnDeleteButtonClick()
            Case NortaVan.Core.General.Buttons.Refresh
                If isCustomIndex Then AssignDatasource() Else IndexControl.InitCollection(Year)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the editor of a new record of the class, in a unit of work of its own.
    ''' </summary>
    Public Sub OnAddButtonClick()
        Dim unit As oUnitOfWork = dbHelper.NewUnitOfWork
        Dim row As Object = Infos.CreateNewObject(unit)
        UIHelper.RecordEditors.ShowEditor(Me, row, New EditorPage.DoAfter(AddressOf IndexControl.RefreshValue), Nothing, True, False)
    End Sub

    ''' <summary>
    ''' A double-click on a row opens that record in an editor; the list shows it again after.
    ''' </summary>
    Public Sub IndexGrid_DoubleClick(sender As Object, e As EventArgs)
        Dim view As GridView = CType(sender, GridView)
        Dim hit = view.CalcHitInfo(view.GridControl.PointToClient(Control.MousePosition))
        If Not (hit.InRow OrElse hit.InRowCell) Then Exit Sub
        Dim row As Object = view.GetRow(hit.RowHandle)
        If row Is Nothing Then Exit Sub
        UIHelper.RecordEditors.ShowEditor(Me, CType(row, XPCustomObject), New EditorPage.DoAfter(AddressOf IndexControl.RefreshValue), Nothing, True, False)
    End Sub

    Public Sub GridView_RowCellClick(sender As Object, e As RowCellClickEventArgs)
    End Sub

    ''' <summary>
    ''' Unlinks the page from the container that opened it.
    ''' </summary>
    Public Sub Detach()
        Parent = Nothing
    End Sub

#End Region

End Class
