' Builds the import menu for the page's action bar, a vertical popup that groups the RalvoRix
' import, the Siore import and the items-from-file action. Each action is created on its first
' request and cached in a field. Repeated calls therefore return the same instance, and the popup
' holds the same sub-action objects that their own getters return.
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports System.Text.Json
Imports NortaVan.Core.Resources
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.Controler
Imports NortaVan.Data.MobilePoint
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.Tracking

Partial Public Class pg_UltraMobile
    Inherits Page

#Region "Actions"


    Private Function Actions_Imports() As DelegatePopupMenuAction
        ' The popup is built only once, so later calls skip this block and do not add its
        ' sub-actions a second time.
        If Equals(_Imports, Nothing) Then
            ' The predicate returns true for any argument, so the popup is always offered.
            _Imports = New DelegatePopupMenuAction(Function(p) True) With
            {
                .Caption = Captions.Buttons.Import,
                .Type = ActionType.Navigation,
                .Edge = ActionEdge.Right,
                .Behavior = ActionBehavior.HideBarOnClick,
                .Image = ButtonImages.Download,
                .Orientation = Orientation.Vertical
            }
            With _Imports.Actions
                .Add(Actions_Import_RalvoRix)
                .Add(Actions_Import_Siore)
                .Add(Actions_ItemsFromFile)
            End With
            ' Reads the PLC records whose ENABLED flag is true through a new unit of work and
            ' materializes them with ToList before the loop runs.
            Dim _Plcs = (From x In dbHelper.NewUnitOfWork.Query(Of NortaVan.Data.PersistentObjects.Model.PLC)
                         Where x.ENABLED = True
                         Select x).ToList


            For Each item In _Plcs


                Dim Action_A As DelegateAction = New DelegateAction(Function() True, Sub()

                                                                                     End Sub) With
                {
                    .Caption = item.DESCRIPTION,
                    .Type = ActionType.Navigation,
                    .Edge = ActionEdge.Right,
                    .Behavior = ActionBehavior.HideBarOnClick,
                    .Image = ButtonImages.Refresh
                }
            Next

        End If

        Return _Imports
    End Function

    Private Function Actions_Import_RalvoRix() As DelegateAction
        ' Same caching pattern, so the instance added to the import popup is the one returned here
        ' later.
        If Equals(_Import_RalvoRix, Nothing) Then
            ' Clicking runs OpenRalvoRix, and the predicate keeps the action always enabled.
            _Import_RalvoRix = New DelegateAction(Function() True, Sub()
                                                                        OpenRalvoRix()
                                                                    End Sub) With
            {
                .Caption = "RalvoRix",
                .Type = ActionType.Navigation,
                .Edge = ActionEdge.Right,
                .Behavior = ActionBehavior.HideBarOnClick,
                .Image = ButtonImages.Import
            }


        End If
        Return _Import_RalvoRix
    End Function

#End Region


End Class
