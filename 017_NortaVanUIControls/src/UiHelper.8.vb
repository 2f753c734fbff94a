' UiHelper gathers shared UI entry points: it opens SMS campaign grids, reads the current device's
' printer and branch settings, finds and shows record editor pages, and builds flyout dialogs for
' a single record. Editor lookup goes in layers. FindEditor reuses a container already registered
' in View.ContentContainers, or builds a custom or generic EditorPage. The ShowEditor overloads
' then bind that page to its parent, record and save/delete callbacks before
' View.ActivateContainer shows it. Helper classes are found by reflecting over the executing
' assembly and matching an oHelperInfos attribute against the persistent class's full name.
Imports DevExpress.Xpo.Metadata
Imports System.Reflection
Imports NortaVan.Data
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.UI.Controls.Helpers
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports NortaVan.Data.Controler
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Views
Imports NortaVan.UI.Controls.Helpers.ColumnEditors
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraLayout

Partial Public Class UiHelper

  ''' <summary>
  ''' Opens a new grid for a message template key. The template is loaded in a short-lived unit of
  ''' work only to build the subtitle from its DESCRIPTION, and only that string leaves the Using
  ''' block. When no template has that key, GetObjectByKey yields Nothing and the subtitle stays
  ''' Nothing.
  ''' </summary>
  Public Shared Sub ShowSmsGrid(ParentContainer As BaseContentContainer, Template As Guid, Parameters As NortaVan.Data.Controler.dbHelper.Structures.ParamPair())
    Dim MsgTemplate As Model.MessageTemplate = Nothing
    Dim Subtitle As String = Nothing
    Dim Grid As SmsCampainGrid
    Using uow As oUnitOfWork = NortaVan.Data.Controler.dbHelper.NewUnitOfWork
      MsgTemplate = uow.GetObjectByKey(GetType(Model.MessageTemplate), Template)
      If Not Object.Equals(MsgTemplate, Nothing) Then Subtitle = String.Format("Καμπάνια sms : {0}", MsgTemplate.DESCRIPTION)
    End Using
    Grid = New SmsCampainGrid
    With Grid
      .Parent = ParentContainer
      .Subtitle = Subtitle
      ' Assign receives the key, not the loaded template object, because that object's session is
      ' already disposed at this point.
      .Control.Assign(Template, Parameters)
    End With
    View.ActivateContainer(Grid)
  End Sub

  ''' <summary>
  ''' Unlike the template overload, no grid is constructed with New here. Parent, Subtitle and
  ''' Assign all go through SmsCampainGrid as named. Campain must not be Nothing, because its Title
  ''' is read with no check.
  ''' </summary>
  Public Shared Sub ShowSmsGrid(ParentContainer As BaseContentContainer, Campain As Model.SmsCampain, Parameters As NortaVan.Data.Controler.dbHelper.Structures.ParamPair())
    With SmsCampainGrid
      .Parent = ParentContainer
      .Subtitle = String.Format("Καμπάνια sms : {0}", Campain.Title)
    End With
    SmsCampainGrid.Control.Assign(Campain, Parameters)
    View.ActivateContainer(SmsCampainGrid)
  End Sub

  ''' <summary>
  ''' Created on the first read and then returned on every later read, so all callers share one
  ''' ScanHelper.
  ''' </summary>
  Public Shared ReadOnly Property MyScanHelper As ScanHelper
    Get
      If Object.Equals(_MyScanHelper, Nothing) Then _MyScanHelper = New ScanHelper
      Return _MyScanHelper
    End Get
  End Property

  ''' <summary>
  ''' Each property reads Defaults.CurrentDevice on every call and caches nothing, so callers see
  ''' whatever device is current at that moment.
  ''' </summary>
  Public Class DeviceSettings
    Public Shared ReadOnly Property DocumentPrinter As String
      Get
        Return NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.DocumentPrinter
      End Get
    End Property

    Public Shared ReadOnly Property LabelPrinter As String
      Get
        Return NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.LabelPrinter
      End Get
    End Property

    Public Shared ReadOnly Property ReportsPrinter As String
      Get
        Return NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.ReportPrinter
      End Get
    End Property

    ''' <summary>
    ''' FirstOrDefault yields the matching installed printer name or Nothing, and Object.Equals
    ''' against Nothing turns that into the Boolean. For example, if the installed printers are A
    ''' and B, then "B" returns True and "C" returns False.
    ''' </summary>
    Public Shared Function IsPrinterValid(PrinterName As String) As Boolean
      Return Not Object.Equals((From p As String In (From f In System.Drawing.Printing.PrinterSettings.InstalledPrinters Select CStr(f)) Where p = PrinterName).FirstOrDefault(), Nothing)
    End Function

    ''' <summary>
    ''' Returns the Location of the branch the current device belongs to.
    ''' </summary>
    Public Shared ReadOnly Property StartPoint As String
      Get
        Return NortaVan.Data.Controler.dbHelper.Defaults.CurrentDevice.Branch.Location
      End Get
    End Property

  End Class


  Public Class Screens
  End Class


  Public Class DataUi

  End Class


  Public Class Editors
    ''' <summary>
    ''' The lookup order matters. An existing container keyed by Info.FullName wins and is returned
    ''' as is, so UseCustomEditor and IncludeSearch only affect newly built pages. Otherwise
    ''' PageEditors is consulted by TableName. A custom editor is created only when a registration
    ''' exists and UseCustomEditor is True. For example, a registered table with UseCustomEditor
    ''' False still gets the generic EditorPage.
    ''' </summary>
    Public Shared Function FindEditor(Info As XPClassInfo, Optional UseCustomEditor As Boolean = False, Optional IncludeSearch As Boolean = False) As EditorPage
      Dim FoundEditor As EditorPage = Nothing
      Dim HelperType As System.Type = Nothing
      Dim EditorTypeName As String = Nothing
      Dim TypeName As String = Nothing
      TypeName = Info.FullName
      FoundEditor = View.ContentContainers(TypeName)
      If Object.Equals(FoundEditor, Nothing) Then
        If PageEditors.ContainsKey(Info.TableName) Then
          HelperType = PageEditors(Info.TableName)
        End If
        If Not HelperType Is Nothing AndAlso UseCustomEditor Then
          ' The registered type is created by full name from the calling assembly, and
          ' Assembly.CreateInstance returns Nothing when that assembly does not contain the type.
          FoundEditor = System.Reflection.Assembly.GetCallingAssembly().CreateInstance(HelperType.FullName)
        Else
          FoundEditor = New EditorPage(Info, False, Nothing, IncludeSearch, False)
          ' A reflected page helper is attached only when the constructor did not already set one.
          ' FindEditorPageHelper can return Nothing, which leaves the page without a helper.
          If Object.Equals(FoundEditor.EditorPageHelper, Nothing) Then
            FoundEditor.EditorPageHelper = FindEditorPageHelper(FoundEditor)
          End If
        End If
      End If
      Return FoundEditor
    End Function

    ''' <summary>
    ''' Loads the record by key in a new unit of work that stays alive with the record, so the
    ''' editor edits it in that session. KeepControl is applied only when the parent is an
    ''' EditorPage.
    ''' </summary>
    Public Shared Sub ShowEditor(Parent As IContentContainer, Info As XPClassInfo, RowID As Object, OnSave As EditorPage.DoAfter, OnDelete As EditorPage.DoAfter, KeepControl As Boolean, RemoveBindings As Boolean, Optional UseCustomEditor As Boolean = False, Optional SearchBar As Boolean = False)
      Try
        If TypeOf Parent Is EditorPage Then
          CType(Parent, EditorPage).KeepControl = KeepControl
        ElseIf TypeOf Parent Is SplitGroup Then

        End If
        Dim RecEd As Object = FindEditor(Info, UseCustomEditor, SearchBar)
        With CType(RecEd, EditorPage)
          .Source = Parent
          .Parent = Parent
          .Datasource = NortaVan.Data.Controler.dbHelper.NewUnitOfWork.GetObjectByKey(Info, RowID)
          .OnSaveRecord = OnSave
          .OnDelete = OnDelete
        End With
        ' Any exception from lookup, binding or activation is caught below and shown as a message
        ' box with its text, so callers never see it.
        View.ActivateContainer(RecEd)
      Catch ex As Exception
        ShowMessageBox("Εμφάνιση φόρμας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
      End Try
    End Sub

    ''' <summary>
    ''' RecEd is typed Object, so every member access here is late bound, and Datasource must expose
    ''' ClassInfo at run time. The passed helper types are used only when the page found by
    ''' FindEditor has no helper yet. Parent is assigned last, after the data and helpers, whereas
    ''' the other overloads set it before Datasource.
    ''' </summary>
    Public Shared Sub ShowEditor(Parent As IContentContainer, Datasource As Object, EditorPageHelper As Type, RecordEditorHelper As Type, OnSave As EditorPage.DoAfter, OnDelete As EditorPage.DoAfter, KeepControl As Boolean,
                                 RemoveBindings As Boolean)
      Try
        If TypeOf Parent Is EditorPage Then
          CType(Parent, EditorPage).KeepControl = KeepControl
        End If
        ' FindEditor runs with its defaults here, so this overload always gets the generic page or
        ' an existing container, never a custom editor.
        Dim RecEd As Object = FindEditor(Datasource.ClassInfo)
        RecEd.Source = Parent
        RecEd.Datasource = Datasource
        RecEd.OnSaveRecord = OnSave
        RecEd.OnDelete = OnDelete
        Dim CurrentAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
        If Not Object.Equals(EditorPageHelper, Nothing) Then
          If Object.Equals(RecEd.EditorPageHelper, Nothing) Then
            ' The page helper is created from the executing assembly, with the page as its only
            ' constructor argument.
            RecEd.EditorPageHelper =
              CurrentAssembly.CreateInstance(EditorPageHelper.FullName, False, System.Reflection.BindingFlags.CreateInstance, Nothing, {RecEd}, Nothing, Nothing)
          End If
        End If
        If Not Object.Equals(RecordEditorHelper, Nothing) Then
          If Object.Equals(RecEd.RecordEditorHelper, Nothing) Then
            ' The record editor helper is stored as the Type itself, not as an instance.
            RecEd.RecordEditorHelper = RecordEditorHelper
          End If
        End If
        RecEd.Parent = Parent
        View.ActivateContainer(RecEd)
      Catch ex As Exception
        ShowMessageBox("Εμφάνιση φόρμας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
      End Try
    End Sub



    ''' <summary>
    ''' This overload does the same as the key-based one, but the caller supplies an already loaded
    ''' record, so no unit of work is created here.
    ''' </summary>
    Public Shared Sub ShowEditor(Parent As IContentContainer, Datasource As Object, OnSave As EditorPage.DoAfter, OnDelete As EditorPage.DoAfter, KeepControl As Boolean, RemoveBindings As Boolean, Optional UseCustomEditor As Boolean = False, Optional SearchBar As Boolean = False)
      Try
        If TypeOf Parent Is EditorPage Then
          CType(Parent, EditorPage).KeepControl = KeepControl
        ElseIf TypeOf Parent Is SplitGroup Then

        End If
        Dim RecEd As Object = FindEditor(Datasource.ClassInfo, UseCustomEditor, SearchBar)
        With CType(RecEd, EditorPage)
          .Source = Parent
          .Parent = Parent
          .Datasource = Datasource
          .OnSaveRecord = OnSave
          .OnDelete = OnDelete
        End With
        View.ActivateContainer(RecEd)
      Catch ex As Exception
        ShowMessageBox("Εμφάνιση φόρμας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
      End Try
    End Sub
    ''' <summary>
    ''' The caller supplies the page, so FindEditor is skipped entirely. Parent is set through the
    ''' BaseContentContainer cast before the source, data and callbacks.
    ''' </summary>
    Public Shared Sub ShowEditor(Parent As IContentContainer, Editor As EditorPage, Datasource As Object, OnSave As EditorPage.DoAfter, OnDelete As EditorPage.DoAfter, KeepControl As Boolean, RemoveBindings As Boolean, Optional UseCustomEditor As Boolean = False, Optional SearchBar As Boolean = False)
      Try
        If TypeOf Parent Is EditorPage Then
          CType(Parent, EditorPage).KeepControl = KeepControl
        End If
        CType(Editor, BaseContentContainer).Parent = Parent
        Editor.Source = Parent
        Editor.Datasource = Datasource
        Editor.OnSaveRecord = OnSave
        Editor.OnDelete = OnDelete
        View.ActivateContainer(Editor)
      Catch ex As Exception
        ShowMessageBox("Εμφάνιση φόρμας", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.None)
      End Try
    End Sub

    ''' <summary>
    ''' Scans every type in the executing assembly on each call. Only classes whose direct base type
    ''' is RecordEditorHelper and that carry oHelperInfos qualify, so deeper subclasses are not
    ''' matched. The first type whose attribute Value.FullName equals the editor's Infos.FullName is
    ''' instantiated with the editor as constructor argument. The result is Nothing when nothing
    ''' matches.
    ''' </summary>
    Public Shared Function FindEditorHelper(Editor As oRecordEditor) As RecordEditorHelper
      Dim itm As RecordEditorHelper = Nothing
      Dim q As System.Collections.Generic.IEnumerable(Of System.Type) = From p As System.Type In System.Reflection.Assembly.GetExecutingAssembly.GetTypes.AsEnumerable Where p.IsClass AndAlso p.BaseType.Equals(GetType(RecordEditorHelper)) AndAlso Not Object.Equals(p.GetCustomAttribute(Of oHelperInfos)(False), Nothing) Select p
      For Each Obj As System.Type In q
        Dim CustominfoAttr As oHelperInfos = Obj.GetCustomAttribute(Of oHelperInfos)(False)
        If CustominfoAttr.Value.FullName = Editor.Infos.FullName Then
          itm = System.Reflection.Assembly.GetExecutingAssembly.CreateInstance(Obj.FullName, False, System.Reflection.BindingFlags.CreateInstance, Nothing, {Editor}, Nothing, Nothing)
          If Not Object.Equals(itm, Nothing) Then
            Exit For
          End If
        End If
      Next
      Return itm
    End Function
    ''' <summary>
    ''' Uses the same reflection scan as the overload above, but matches on the given class info's
    ''' FullName.
    ''' </summary>
    Public Shared Function FindEditorHelper(infos As XPClassInfo) As RecordEditorHelper
      Dim itm As RecordEditorHelper = Nothing
      Dim q As System.Collections.Generic.IEnumerable(Of System.Type) = From p As System.Type In System.Reflection.Assembly.GetExecutingAssembly.GetTypes.AsEnumerable Where p.IsClass AndAlso p.BaseType.Equals(GetType(RecordEditorHelper)) AndAlso Not Object.Equals(p.GetCustomAttribute(Of oHelperInfos)(False), Nothing) Select p
      For Each Obj As System.Type In q
        Dim CustominfoAttr As oHelperInfos = Obj.GetCustomAttribute(Of oHelperInfos)(False)
        If CustominfoAttr.Value.FullName = infos.FullName Then
          itm = System.Reflection.Assembly.GetExecutingAssembly.CreateInstance(Obj.FullName, False, System.Reflection.BindingFlags.CreateInstance, Nothing, {Editor}, Nothing, Nothing)
          If Not Object.Equals(itm, Nothing) Then
            Exit For
          End If
        End If
      Next
      Return itm
    End Function

    ''' <summary>
    ''' The filter here does not require oHelperInfos, so the loop checks for a missing attribute
    ''' before comparing Value.FullName with Page.InfosFullName. The matched type is constructed
    ''' with the page as its argument.
    ''' </summary>
    Public Shared Function FindEditorPageHelper(Page As EditorPage) As EditorPageHelper
      Dim itm As EditorPageHelper = Nothing
      Dim q As IEnumerable(Of Type) = From p In System.Reflection.Assembly.GetExecutingAssembly.GetTypes.AsEnumerable Where p.IsClass AndAlso p.BaseType.Equals(GetType(EditorPageHelper)) Select p
      For Each Obj As System.Type In q
        Dim CustominfoAttr As oHelperInfos = Obj.GetCustomAttribute(Of oHelperInfos)(False)
        If Not Object.Equals(CustominfoAttr, Nothing) AndAlso CustominfoAttr.Value.FullName = Page.InfosFullName Then
          itm = System.Reflection.Assembly.GetExecutingAssembly.CreateInstance(Obj.FullName, False, System.Reflection.BindingFlags.CreateInstance, Nothing, {Page}, Nothing, Nothing)
          If Not Object.Equals(itm, Nothing) Then
            Exit For
          End If
        End If
      Next
      Return itm
    End Function

    ''' <summary>
    ''' Chooses the control for a document. When ControlName is "oRecordEditor", a generic editor is
    ''' built and gets a reflected helper. Any other name requires Document.Tag to be an
    ''' XPClassInfo. Every fallback path returns a plain oRecordEditor without assigning
    ''' EditorHelper.
    ''' </summary>
    Public Shared Function FindEditorControl(Document As Document) As oRecordEditor
      Select Case Document.ControlName
        Case "oRecordEditor"
          Dim MyEditor As oRecordEditor = New oRecordEditor(Document.Tag, Nothing, False)
          MyEditor.EditorHelper = FindEditorHelper(MyEditor)
          Return MyEditor
        Case Else
          Dim EditorType As System.Type = Nothing
          ' TryGetValue leaves EditorType as Nothing when the table name is not registered, which
          ' leads to the fallback below.
          PageEditors.TryGetValue(CType(Document.Tag, XPClassInfo).TableName, EditorType)
          Dim DefaultEditor As ContainerType = Nothing
          If Not EditorType Is Nothing Then
            DefaultEditor = EditorType.GetCustomAttribute(Of ContainerType)(False)
          End If
          If Not Object.Equals(DefaultEditor, Nothing) Then
            If Not DefaultEditor.EditorName Is Nothing Then
              Dim CurrentAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
              ' The type name is qualified with the executing assembly's simple name. For example,
              ' an assembly named X with EditorName Y gives "X.Y", and CreateInstance returns
              ' Nothing if no such type exists.
              Dim ControlName As String = String.Format("{0}.{1}", CurrentAssembly.GetName.Name, DefaultEditor.EditorName)
              Return CurrentAssembly.CreateInstance(ControlName)
            Else
              Return New oRecordEditor(Document.Tag, Nothing, False)
            End If
          Else
            Return New oRecordEditor(Document.Tag, Nothing, False)
          End If
      End Select
    End Function


  End Class

  Public Class FlyoutEditors

    ''' <summary>
    ''' Δημιουργία flyout editor
    ''' </summary>
    ''' <param name="Datasource">Το rec που θα επεξεργαστεί</param>
    Public Shared Function FlyoutEditor(Datasource As XPCustomObject, Optional Helper As RecordEditorHelper = Nothing) As FlyoutDialog
      ' Builds the dialog but does not show it, so the caller decides when to display it. The
      ' editor is constructed with the FlyoutHelpers.SmsMessage helper type, and the caption is
      ' LocalizedSubTitle of the table name with 0.
      Dim ctrl As oBaseRecordEditor = New oBaseRecordEditor(Datasource, GetType(FlyoutHelpers.SmsMessage))
      Dim action = New FlyoutAction With {.Caption = LocalizedSubTitle(Datasource.ClassInfo.TableName, 0)}
      action.Commands.Add(FlyoutCommand.OK)
      action.Commands.Add(FlyoutCommand.Cancel)

      Dim flyoutDialog = New FlyoutDialog(Manager.ContainerControl, action, ctrl)

      ' The saved layout is restored after the editor is placed in the dialog. The editor is then
      ' sized to the layout's preferred size, so the flyout fits the restored layout.
      ctrl.RestoreLayout()
      ' Layout customization is enabled in this flyout, whereas ShowFlyoutEditor leaves that
      ' setting alone.
      ctrl.LayoutControl.AllowCustomization = True
      ctrl.Size = ctrl.LayoutControl.PreferredSize
      Return flyoutDialog
    End Function

    ''' <summary>
    ''' Εμφάνιση flyout editor
    ''' </summary>
    ''' <param name="Datasource">Το rec που θα επεξεργαστεί</param>
    Public Shared Sub ShowFlyoutEditor(Datasource As Object, OnSave As EditorPage.DoAfter, OnCancel As EditorPage.DoAfter, OnDelete As EditorPage.DoAfter)
      ' Datasource must be an XPBaseObject, or this CType throws InvalidCastException. Its class
      ' info drives both the editor and the caption.
      Dim Infos As XPClassInfo = CType(Datasource, XPBaseObject).ClassInfo
      Dim ctrl = New oRecordEditor(Infos, Nothing, False)
      ctrl.AssignDataSource(Datasource, Nothing)
      Dim action = New FlyoutAction With {.Caption = LocalizedSubTitle(Infos.TableName, 0)}
      action.Commands.Add(FlyoutCommand.OK)
      action.Commands.Add(FlyoutCommand.Cancel)
      Dim flyoutDialog = New FlyoutDialog(Manager.ContainerControl, action, ctrl)
      ctrl.RestoreLayout()
      ctrl.Size = ctrl.LayoutControl.PreferredSize

      ' Shows the dialog modally, and this call blocks until the user closes it.
      flyoutDialog.ShowDialog()
    End Sub

  End Class

  Partial Public Class IndexPages

  End Class


End Class
