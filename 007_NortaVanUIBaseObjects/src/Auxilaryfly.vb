' Builds a Windows UI flyout that hosts an index grid for one persistent class, identified either
' by XPO class info or by a Type. Both constructors set classInfo and Name before calling
' Initialize. Initialize needs classInfo because reading Control lazily creates the oIndex control
' from the UI base objects assembly, passing classInfo to its constructor. Initialize then
' registers that control as a document in the shared UIHelper manager view, adds four push buttons
' and adds the flyout to the view's content containers. Datasource and Session reach through the
' late-bound control's grid.
Imports System.Reflection
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors

Public Class Auxilaryfly
  Inherits Flyout

  ''' <summary>
  ''' Each new instance loads both assemblies by name; AppDomain.Load throws if an assembly cannot
  ''' be found.
  ''' </summary>
  Public BaseObjects As Assembly = AppDomain.CurrentDomain.Load("NortaVan.UI.BaseObjects")
  Public Persistents As Assembly  = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
  Dim classInfo As DevExpress.Xpo.Metadata.ReflectionClassInfo

  ''' <summary>
  ''' Control is typed Object, so GridControl and Datasource are resolved at run time and fail with
  ''' a run-time error if the oIndex instance lacks them.
  ''' </summary>
  Private ReadOnly Property Datasource() As DevExpress.Xpo.XPCollection
    Get
      Return Control.GridControl.Datasource
    End Get
  End Property
  Private ReadOnly Property Session() As DevExpress.Xpo.Session
    Get
      Return Datasource.Session
    End Get
  End Property
    Public Sub New(ByVal Infos As DevExpress.Xpo.Metadata.ReflectionClassInfo)
        MyBase.New(UIHelper.Manager.Container)
        classInfo = Infos
        ' The "idx_" prefix here and "fidx_" in the Type constructor record which constructor
        ' built the flyout.
        Me.Name = String.Format("idx_{0}", Infos.FullName)
        Initialize()
    End Sub
    Public Sub New(ByVal Infos As Type)
        MyBase.New(UIHelper.Manager.Container)
        ' The namespace prefix is stripped to form the lookup key. For example,
        ' "NortaVan.Data.PersistentObjects.Model.Customer" becomes "Customer".
        classInfo = Data.Controler.dbHelper.ClassInfos(Infos.FullName.Replace("NortaVan.Data.PersistentObjects.Model.", ""))
        Me.Name = String.Format("fidx_{0}", Infos.FullName)
        Initialize()

    End Sub
    Private Sub Initialize()
        ' This first read of Control creates the oIndex instance, so classInfo must already be
        ' assigned.
        Me.Document = UIHelper.Manager.View.AddDocument(Control)
        Me.Caption = classInfo.TableName
        ' The four buttons are added in the same order as the ButtonEnum members Insert, Modify,
        ' Delete and Print.
        Buttons.Add(New WindowsUIButton("Προσθήκη", ButtonStyle.PushButton))
        Buttons.Add(New WindowsUIButton("Μεταβολή", ButtonStyle.PushButton))
        Buttons.Add(New WindowsUIButton("Διαγραφή", ButtonStyle.PushButton))
        Buttons.Add(New WindowsUIButton("Εκτύπωση", ButtonStyle.PushButton))
        CType(UIHelper.Manager.View, WindowsUIView).ContentContainers.Add(Me)
        AddHandler ButtonClick, AddressOf Page_ButtonClick
    End Sub
    Dim _Control As Object
    Private ReadOnly Property Control As Object
        Get
            ' classInfo is the only constructor argument, and name matching ignores case. The
            ' result is cached in _Control so the document and Datasource share one instance.
            If _Control Is Nothing Then _Control = Me.BaseObjects.CreateInstance("NortaVan.UI.BaseObjects.oIndex", True, Reflection.BindingFlags.Default, Nothing, {classInfo}, Nothing, Nothing)
            Return _Control
        End Get
    End Property
    Private ReadOnly Property pName As String
        Get
            ' Takes the last dot-separated segment, so "A.B.Customer" gives "Customer".
            Return classInfo.FullName.Split(".")(classInfo.FullName.Split(".").Count() - 1)
        End Get
    End Property
  Private Enum ButtonEnum
    Insert
    Modify
    Delete
    Print
  End Enum

  Private Sub Page_ButtonClick(ByVal sender As Object, ByVal e As ButtonEventArgs)
    Dim clickedPage As Page = sender
  End Sub
  Private Function canExecuteFunction() As Boolean
    Return True
  End Function

  Private Sub actionFunction()
    XtraMessageBox.Show("abcd")
  End Sub

    Dim _editor As Object
    Private ReadOnly Property Editor As Object
        Get
            If _editor Is Nothing Then
                ' Same type as Control, but built with True as a second constructor argument and
                ' fixed at 500 by 500. It is cached separately from _Control.
                _editor = Me.BaseObjects.CreateInstance("NortaVan.UI.BaseObjects.oIndex", True, Reflection.BindingFlags.Default, Nothing, {classInfo, True}, Nothing, Nothing)
                _editor.width = 500
                _editor.Height = 500
            End If
            Return _editor
        End Get
    End Property
End Class
