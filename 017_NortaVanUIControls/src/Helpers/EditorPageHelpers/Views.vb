' Rebuilds a grid preview of a stored view definition when the page's Reload button is clicked.
' AssignDataSource loads the persistent type named by the model from the
' NortaVan.Data.PersistentObjects assembly. It builds an XPView with one property per enabled view
' property, mirrors those as grid columns and binds the view to the preview grid under an overlay.
' FilterChanged later writes the filter editor's criteria onto that bound XPView.
Imports System.Runtime.InteropServices.WindowsRuntime
Imports DevExpress.Xpo

Namespace Helpers.EditorPageHelpers
    <Core.General.oHelperInfos(GetType(Data.PersistentObjects.Model.View))>
    Public Class Views
        Inherits BaseObjects.EditorPageHelper


        Private Btns(0) As Core.General.Buttons
        Dim _handle As DevExpress.XtraSplashScreen.IOverlaySplashScreenHandle = Nothing

        Sub New(Page As BaseObjects.EditorPage)
            MyBase.New(Page)

            InitializeButtons(Btns, True)

            AddHandler Me.Page.ButtonClick, AddressOf OnButtonClick
        End Sub

        Sub OnButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)

            ' The button tag holds a Buttons value; only Reload acts here.
            Select Case CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag
                Case Core.General.Buttons.Reload
                    AssignDataSource()
                Case Else
            End Select
        End Sub
        Private Sub AssignDataSource()
            Try
                Dim Helper = DirectCast(Editor.EditorHelper, View)

                ' The overlay handle is kept in a field so both the success path and the catch can
                ' close it.
                _handle = DevExpress.XtraSplashScreen.SplashScreenManager.ShowOverlayForm(Helper.PreviewGrid)

                With Helper.FilterControl
                    RemoveHandler .FilterChanged, AddressOf FilterChanged
                End With


                With Helper.PreviewGrid
                    .DataSource = Nothing
                End With
                Dim Model = DirectCast(Editor.Datasource, Data.PersistentObjects.Model.View)
                Dim ModelSession = DirectCast(Model, Data.PersistentObjects.Model.View).Session
                Dim oAssembly = AppDomain.CurrentDomain.Load("NortaVan.Data.PersistentObjects")
                Dim oType = oAssembly.GetType(Model.Type)
                Dim XpView As New DevExpress.Xpo.XPView(Model.Session, oType)

                If Object.Equals(Model.Criteria, Nothing) Then
                    XpView.Criteria = Nothing
                Else
                    ' Criteria is stored as text and parsed into a criteria operator; a parse
                    ' failure goes to the catch, which closes the overlay and reports the error.
                    XpView.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(Model.Criteria)
                End If
                Helper.MainView.BeginUpdate()
                Helper.MainView.Columns.Clear()
                ' Properties are added in Sort order. Each XPView property and its grid column
                ' share the property's OID text as name, which ties the column to the view's data.
                ' BeginUpdate and EndUpdate batch the column changes.
                For Each Prp In Model.ViewProperties.Where(Function(x) x.Enabled).OrderBy(Function(x) x.Sort)
                    XpView.AddProperty(Prp.OID.ToString, Prp.Expression, Prp.Group, Prp.Fetch, Prp.Sorting)
                    Dim Clmn = Helper.MainView.Columns.AddField(Prp.OID.ToString)
                    With Clmn
                        .Caption = Prp.Title
                        .Visible = True
                    End With
                    Helper.MainView.Columns.Add(Clmn)

                Next
                Helper.MainView.EndUpdate()
                XpView.LoadAsync()
                With Helper.PreviewGrid
                    .DataSource = XpView
                    .RefreshDataSource()
                End With

                DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(_handle)

            Catch ex As Exception
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseOverlayForm(_handle)
                SendError("Φόρτωση δεδομένων", ex)
            End Try
        End Sub

        Private Sub FilterChanged(sender As Object, e As DevExpress.XtraEditors.FilterChangedEventArgs)
            Try
                Dim helper = DirectCast(Editor.EditorHelper, View)
                With helper.PreviewGrid
                    ' Expects the grid to be bound to the XPView set by AssignDataSource;
                    ' otherwise the cast fails and the error is reported.
                    DirectCast(.DataSource, DevExpress.Xpo.XPView).Criteria = DirectCast(sender, BaseObjects.oFilterEditorControl).FilterCriteria
                End With

            Catch ex As Exception
                SendError("Φίλτρο", ex)
            End Try
        End Sub
    End Class
End Namespace
