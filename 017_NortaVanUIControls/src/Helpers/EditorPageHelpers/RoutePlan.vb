' Editor page helper tied to RoutePlan records by its attribute; it holds a Create_Route button
' list.
Imports DevExpress.XtraBars.Docking2010
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Namespace Helpers.EditorPageHelpers
    <oHelperInfos(GetType(Global.NortaVan.Data.PersistentObjects.Model.RoutePlan))>
    Public Class RoutePlan : Inherits EditorPageHelper
        ''' <summary>
        ''' The constructor below only calls the base constructor and does not pass this array on.
        ''' </summary>
        Dim Btns() As Buttons = New Buttons() {Buttons.Create_Route}

        Public Sub New(Page As EditorPage)
            MyBase.New(Page)
        End Sub
    End Class
End Namespace
