' Editor-page helper for the tracking model that adds an "Οχήματα" navigation action to its page.
' The action is built lazily and only shows while at least one Tracking row has Provider equal to
' 2. When run, it hashes the user name and password of the record being edited. It then lists the
' vehicles returned for that hash in a message box and sends any failure to SendError.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.Tracking

Namespace Helpers.EditorPageHelpers
<oHelperInfos(GetType(Model.Tracking))> _
Public Class Trackings
    Inherits EditorPageHelper

    Private _TruckIDAction As DelegateAction

    Public Sub New(ByVal Page As EditorPage)
        MyBase.New(Page)

        ' Reading the property creates the action, so each helper instance adds exactly one action
        ' to its page.
        Page.Actions.Add(TruckIDAction)
    End Sub

    Private ReadOnly Property TruckIDAction As DelegateAction
        Get
            If Object.Equals(_TruckIDAction, Nothing) Then
                ' The first delegate is the enabled test, run against a new unit of work on each
                ' call; with HideWhenDisabled the action is hidden while the count is zero.
                _TruckIDAction = New DelegateAction(Function()
                                                        Return Data.Controler.dbHelper.NewUnitOfWork.Query(Of Model.Tracking)().Where(Function(x) x.Provider = 2).Count > 0
                                                    End Function, AddressOf ExportActionFunction)
                With _TruckIDAction
                    .Caption = "Οχήματα"
                    .Type = ActionType.Navigation
                    .Edge = ActionEdge.Right
                    .Image = ButtonImages.Mapit
                    .Behavior = ActionBehavior.HideWhenDisabled
                End With
            End If
            Return _TruckIDAction
        End Get
    End Property

    Private Sub ExportActionFunction()
        Try
            Dim hash As String = Helper.Hash(CStr(Page.Datasource.GetMemberValue("UserName")), CStr(Page.Datasource.GetMemberValue("Password")))
            Dim list As Navixy.response_data = Helper.List(hash)
            ' Each entry becomes id, dash, label and a line feed, and the entries are joined with
            ' commas, so every line after the first starts with a comma, e.g. "1 - A \n,2 - B \n".
            Dim str As String = String.Join(",", list.list.Select(Function(x) $"{x.id} - {x.label} {vbLf}"))
            ShowMessageBox("Αναζήτηση οχημάτων", str)
        Catch ex As Exception
            SendError("Αναζήτηση οχημάτων", ex)
        End Try
    End Sub
End Class
End Namespace
