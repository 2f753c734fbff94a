' Links an index helper to the Polygon model. It adds a FindPolygons button to the index page and
' opens a FindPolygons container when that button is clicked. Clicks on any other button go to the
' page's own handler.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Browsing.Design
Imports DevExpress.Office.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.Filtering.Templates
Imports NortaVan.Core.General
Imports NortaVan.Data.PersistentObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Core.Extensions
Imports NortaVan.UI.BaseObjects


<oIndexHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Polygon))>
Public Class Polygon
  Inherits IndexHelper

  Sub New(ByVal Index As oIndex)
    MyBase.New(Index)

    ' TryCast gives Nothing for pages that are not an IndexPage, so those pages get no extra
    ' button and no handler.
    Dim ipage = TryCast(Index.Page, IndexPage)

    If Not ipage Is Nothing Then
      ipage.AddExtraButton(Buttons.FindPolygons, 0)
      AddHandler ipage.ButtonClick, AddressOf IndexPage_ButtonClick
    End If

  End Sub

  Public Sub IndexPage_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
    Dim b = CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton)
    If CType(b.Tag, Integer) = Buttons.FindPolygons Then
      Dim fp = New NortaVan.UI.BaseObjects.FindPolygons With {.Parent = Page}

      UiHelper.View.ActivateContainer(fp)
      Return

    End If
    ' Buttons other than FindPolygons fall through here, so the page's standard actions still run.
    MyBase.Page.IndexPage_ButtonClick(sender, e)
  End Sub
End Class
