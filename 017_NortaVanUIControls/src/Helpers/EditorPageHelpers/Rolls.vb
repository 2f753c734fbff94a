' Editor page helper tied to Roll records by its attribute: the constructor registers a single
' Lookups button, and a click on that button reads the page's datasource as a Roll, with any
' exception's message shown in a message box.
Imports DevExpress.XtraBars.Docking2010
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects

Namespace Helpers.EditorPageHelpers
    <oHelperInfos(GetType(Data.PersistentObjects.Model.Roll))>
    Public Class Rolls
        Inherits EditorPageHelper

        Dim Btns() As Buttons = New Buttons() {Buttons.Lookups}

        Public Sub New(Page As EditorPage)
            MyBase.New(Page)

            InitializeButtons(Btns, False)
        End Sub

        Sub OnButtonClick(sender As Object, e As ButtonEventArgs)
            ' The button's Tag holds the Buttons value it was made for, which picks out the
            ' Lookups click from other buttons.
            If CType(e.Button, WindowsUIButton).Tag = Buttons.Lookups Then
                Try
                    ' Converting the datasource to Roll throws if it holds another type; the Catch
                    ' below reports that in the message box.
                    Dim oObject As Data.PersistentObjects.Model.Roll = Page.Datasource
                Catch ex As Exception
                    UiHelper.ShowMessageBox("Εκτύπωση ετικετών", ex.Message)
                End Try
            End If
        End Sub

    End Class
End Namespace
