' Builds a message-box style flyout that offers three document types as push buttons. The
' constructor reads the lazily built Panel, wraps it in a document of the manager's WindowsUIView
' as its content, then adds the flyout to that view's content containers.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Base
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.ButtonPanel
Imports NortaVan.Win.BaseObjects

Public Class NewDocActionFly
    Inherits Views.WindowsUI.Flyout

    Public _Panel As WindowsUIButtonPanel
    ''' <summary>
    ''' Builds the 300 by 200 panel and its three buttons on the first read and returns that
    ''' instance afterwards; a panel already put in the public _Panel field is returned without
    ''' buttons being added.
    ''' </summary>
    Public ReadOnly Property Panel As WindowsUIButtonPanel
        Get
            If _Panel Is Nothing Then
                _Panel = New WindowsUIButtonPanel With {
                    .Size = New System.Drawing.Size(300, 200)
                }
                With _Panel
                    .Buttons.Add(New WindowsUIButton With {.Style = DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, .Caption = "Παραλαβή"})
                    .Buttons.Add(New WindowsUIButton With {.Style = DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, .Caption = "Παράδοση"})
                    .Buttons.Add(New WindowsUIButton With {.Style = DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, .Caption = "Πώληση"})
                End With
            End If

            Return _Panel
        End Get

    End Property

    Public Sub New()
        MyBase.New(UIHelper.Manager.Container)

        Me.Properties.Style = Views.WindowsUI.FlyoutStyle.MessageBox
        ' The cast assumes the manager's view is a WindowsUIView.
        Me.Document = CType(UIHelper.Manager.View, WindowsUIView).AddDocument(Panel)
        Me.Caption = "Τύπος παραστατικού"
        ' Registration comes last, so the flyout joins the view with its style, document and
        ' caption already set.
        CType(UIHelper.Manager.View, WindowsUIView).ContentContainers.Add(Me)

    End Sub

End Class
