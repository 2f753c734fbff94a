' Finds which container in the shared View holds a given document or control, and adds small
' helpers for rows, subtitles and attribute values. The lookups walk View.ContentContainers and
' return the first page or group that owns the target, or Nothing when none does, so callers must
' handle a missing owner. OnSaveNewPC stores a newly saved PC row in the shared dbHelper.Defaults
' and then switches the View to either the branch screen or the apps screen.
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports System.Resources
Imports DevExpress.XtraReports.UI
Imports NortaVan.Utils.MyData
Imports DevExpress.Utils

Partial Public Class UiHelper
    ''' <summary>
    ''' Searches in a fixed order (editor pages, other pages, then page, split and slide groups) and
    ''' returns the first container holding Document. Each filter compares the container's immediate
    ''' base class, so only classes that derive directly from the named type are checked. The result
    ''' is untyped and is Nothing when nothing matches.
    ''' </summary>
    Private Shared Function DocumentOwner(ByVal Document As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document)
        Dim retVal = Nothing
        For Each Container As IContentContainer In View.ContentContainers.Where(Function(c) c.GetType.BaseType.Equals(GetType(Global.NortaVan.UI.BaseObjects.EditorPage)))
            If Object.Equals(CType(Container, Page).Document, Document) Then
                retVal = CType(Container, Page)
                Return retVal
            End If
        Next

        For Each Container As IContentContainer In View.ContentContainers.Where(Function(c) c.GetType.BaseType.Equals(GetType(DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page)))
            If Object.Equals(CType(Container, Page).Document, Document) Then
                retVal = CType(Container, Page)
                Return retVal
            End If
        Next

        For Each Group As IContentContainer In View.ContentContainers.Where(Function(c) c.GetType.BaseType.Equals(GetType(PageGroup)))
            For Each Doc As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document In CType(Group, PageGroup).Items
                If Object.Equals(Doc, Document) Then
                    retVal = CType(Group, PageGroup)
                    Return retVal
                End If
            Next
        Next

        For Each Group As IContentContainer In View.ContentContainers.Where(Function(c) c.GetType.BaseType.Equals(GetType(SplitGroup)))
            For Each Doc As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document In CType(Group, SplitGroup).Items
                If Object.Equals(Doc, Document) Then
                    retVal = CType(Group, SplitGroup)
                    Return retVal
                End If
            Next
        Next

        For Each Group As IContentContainer In View.ContentContainers.Where(Function(c) c.GetType.BaseType.Equals(GetType(SlideGroup)))
            For Each Doc As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document In CType(Group, DocumentGroup).Items()
                If Object.Equals(Doc, Document) Then
                    retVal = CType(Group, SlideGroup)
                    Return retVal
                End If
            Next
        Next

        Return retVal
    End Function
    ''' <summary>
    ''' Matches on the document's hosted Control rather than on the document itself. Only Page and
    ''' PageGroup containers are inspected, so a control hosted in a split or slide group yields
    ''' Nothing.
    ''' </summary>
    Public Shared Function DocumentOwner(ByVal Control As Object)
        Dim retVal As Object = Nothing
        For Each o As BaseContentContainer In View.ContentContainers
            If TypeOf (o) Is Page Then
                ' The Document is cast to BaseDocument to reach its Control. Object.Equals treats
                ' two Nothing values as equal, so a page whose document has no Control matches a
                ' Nothing argument.
                If Object.Equals(CType(CType(o, Page).Document, BaseDocument).Control, Control) Then
                    retVal = o
                    Exit For
                End If
            ElseIf TypeOf (o) Is PageGroup Then
                For Each d In CType(o, PageGroup).Items
                    If Object.Equals(CType(d, BaseDocument).Control, Control) Then
                        retVal = o
                        Return retVal
                    End If
                Next
            ElseIf TypeOf (o) Is SplitGroup Then
            ElseIf TypeOf (o) Is SlideGroup Then
            End If
        Next
        Return retVal
    End Function
    ''' <summary>
    ''' Finds the Page whose Document is the very same instance as e.Document. Groups are not
    ''' searched, so a document inside a group gives Nothing.
    ''' </summary>
    Private Shared Function Owner(ByVal e As DeferredControlLoadEventArgs)
        Dim retVal As Object = Nothing
        For Each o In View.ContentContainers
            If TypeOf (o) Is Page Then
                If CType(o, Page).Document Is e.Document Then
                    retVal = o
                    Exit For
                End If
            End If
        Next
        Return retVal
    End Function
    ''' <summary>
    ''' Reloads the row from the database only when its session is an oSession. In every case the
    ''' same instance is returned, so callers can use the result in place of the argument.
    ''' </summary>
    Protected Friend Shared Function ReloadRow(ByVal Row As DevExpress.Xpo.XPObject) As DevExpress.Xpo.XPObject
        If TypeOf (Row.Session) Is oSession Then
            Row.Reload()
            Return Row
        Else
            Return Row
        End If
    End Function
    ''' <summary>
    ''' Passes straight through to the UIHelper in NortaVan.UI.BaseObjects, so both names give the
    ''' same subtitle.
    ''' </summary>
    Public Shared Function LocalizedSubTitle(ByVal TableName As String, ByVal Part As Int16) As String
        Return Global.NortaVan.UI.BaseObjects.UIHelper.LocalizedSubTitle(TableName, Part)
    End Function
    Public Shared Sub ActivateEditor()
    End Sub
    ''' <summary>
    ''' Returns the first constructor argument of the Persistent attribute on Source (for example, X
    ''' from Persistent("X")), or Nothing when the type has no such attribute. An attribute applied
    ''' without arguments makes ConstructorArguments(0) throw.
    ''' </summary>
    Public Shared Function AttibuteValue(ByVal Source As System.Type) As Object
        Dim retVal = Nothing
        For Each a In Source.CustomAttributes
            If a.AttributeType Is GetType(Persistent) Then
                retVal = a.ConstructorArguments(0).Value
                Exit For
            Else
                If Not Object.Equals(retVal, Nothing) Then Exit For
            End If
        Next
        Return retVal
    End Function

    Protected Friend Shared Sub UpdateView(ByRef Row As DevExpress.Xpo.XPCustomObject)

    End Sub
    ''' <summary>
    ''' Row must be a PC; it becomes the current device before any screen change.
    ''' </summary>
    Private Shared Sub OnSaveNewPC(ByRef Row As DevExpress.Xpo.XPCustomObject)
        dbHelper.Defaults.CurrentDevice = CType(Row, Global.NortaVan.Data.PersistentObjects.Model.PC)
        ' Multi-branch PCs stop here and let the branch screen choose the branch, leaving
        ' CurrentBranch unchanged.
        If DirectCast(Row, Global.NortaVan.Data.PersistentObjects.Model.PC).MultiBranch Then
            View.ActivateContainer(SharedContainers.BranchScreen)
            Return
        End If
        ' The branch is fetched by OID in a new unit of work, so CurrentBranch belongs to that
        ' session rather than to Row's. A PC with no Branch throws on .OID.
        Dim Branch = dbHelper.NewUnitOfWork.GetObjectByKey(GetType(Global.NortaVan.Data.PersistentObjects.Model.Branch), CType(Row, Global.NortaVan.Data.PersistentObjects.Model.PC).Branch.OID)
        If Not Object.Equals(Branch, Nothing) Then
            dbHelper.Defaults.CurrentBranch = CType(Branch, Global.NortaVan.Data.PersistentObjects.Model.Branch)
            View.ActivateContainer(AppsScreen)
        Else
            ' When the branch is not found, the device stays set, no branch is assigned and the
            ' view does not move.
            ShowMessageBox("Ορισμός τερματικού", "Εχουν βρεθεί παραπάνω από ένα τερματικά με το ίδιο όνομα", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub
End Class
