Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources.Images
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Utils.MyData

Namespace Helpers.EditorPageHelpers
<oHelperInfos(GetType(Model.Customer))> _
Public Class Customers
    Inherits EditorPageHelper

    ''' <summary>
    ''' Shadows hides the base member of the same name, so code in this class sees only this
    ''' single-entry list.
    ''' </summary>
    Private Shadows Btns() As Buttons = {Buttons.New}

    Private _GetFromVat As WindowsUIButton

    Public Sub New(ByVal Page As EditorPage)
        MyBase.New(Page)

    End Sub

    Protected Friend ReadOnly Property GetFromVat As WindowsUIButton
        Get
            ' Created on first read and cached, so every later read returns the same instance that
            ' OnButtonClick compares against.
            If Object.Equals(_GetFromVat, Nothing) Then
                _GetFromVat = New WindowsUIButton
                Dim d As Buttons = Buttons.New
                ' The With target reads the property again, which now returns the field just
                ' assigned, so the recursion stops after one step.
                With GetFromVat
                    .VisibleIndex = 0
                    .Caption = "Λήψη"
                    ' The icon is looked up in the resource table by the enum name of Buttons.New,
                    ' so this button shows that button's image.
                    .Image = ButtonImages.ResourceManager.GetObject(d.ToString)
                    .ImageOptions.Location = DevExpress.XtraBars.Docking2010.ImageLocation.AboveText
                End With
            End If
            Return _GetFromVat
        End Get
    End Property

    Public Sub OnButtonClick(ByVal sender As Object, ByVal e As ButtonEventArgs)
        ' Reference comparison, so only the cached instance from GetFromVat matches.
        If e.Button Is GetFromVat Then
            Try

                Dim res As ElbeZo.VATResult
                res = ElbeZo.Search.Execute("<username>", "<password>", "000000000", "000000000")


                If Not Object.Equals(res, Nothing) Then

                End If
            Catch ex As Exception
                ShowMessageBox("Αποθήκευση ραντεβού", ex.Message)
            End Try
        Else

        End If
    End Sub
End Class
End Namespace
