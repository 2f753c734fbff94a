' Adds a SendInvoiceToMyData button to the index page's button bar when the page is an IndexPage.
' It also provides a click handler that treats that button specially and passes every other button
' to the page's own handler.
Imports NortaVan.UI.BaseObjects
Imports NortaVan.Data.PersistentObjects
Imports DevExpress.XtraBars.Docking2010
Imports NortaVan.Core.General

Namespace Helpers.Indexes
    <NortaVan.Core.General.oIndexHelperInfos(GetType(Data.PersistentObjects.Model.xInvoice))>
    Public Class xInvoice
        Inherits IndexHelper

        Public Sub New(ByVal Index As oIndex)
            MyBase.New(Index)
            If TypeOf Index.Page Is IndexPage Then
                With CType(Index.Page, IndexPage)
                    AddExtraButtons()
                End With
            End If
        End Sub

        Private Sub AddExtraButtons()
            Dim buttonList As Buttons() = {}
            ' Each listed Buttons value becomes one button. Its caption and image are looked up in
            ' the resource managers by the enum's name.
            buttonList = New Core.General.Buttons() {Buttons.SendInvoiceToMyData}
            For Each _Enum As Buttons In buttonList
                Dim button As New WindowsUIButton
                With button
                    .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(_Enum.ToString)
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.ResourceManager.GetObject(_Enum.ToString)
                    ' Storing the enum value in Tag lets click handlers identify the button by
                    ' casting the Tag.
                    .Tag = _Enum
                    .ImageLocation = ImageLocation.BeforeText
                End With
                Me.Index.Page.Buttons.Add(button)
            Next
        End Sub

        Public Overridable Sub IndexPage_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
            If CType(e.Button, WindowsUIButton).Tag = Buttons.SendInvoiceToMyData Then
                ShowMessageBox("", "")
            Else
                ' Tags other than SendInvoiceToMyData go to the page's default button handling.
                MyBase.Page.IndexPage_ButtonClick(sender, e)
            End If
        End Sub

    End Class
End Namespace
