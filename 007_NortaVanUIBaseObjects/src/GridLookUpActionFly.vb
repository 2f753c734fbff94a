' Builds a message-box-style flyout that offers a New and a Delete button. The constructor reads
' the lazily built button panel, which creates it. It places that panel in a new document of the
' shared WindowsUI view and registers the flyout as one of that view's content containers.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WIndowsUI
Imports NortaVan.Core

Public Class GridLookUpActionFly
    Inherits Flyout


    Public _Panel As WindowsUIButtonPanel
    ''' <summary>
    ''' Built on first read. Each button takes its caption and image from resources keyed by the
    ''' enum member's name. Its Tag keeps the enum value so a click handler can tell New from
    ''' Delete.
    ''' </summary>
    Public ReadOnly Property Panel As WindowsUIButtonPanel
        Get
            If _Panel Is Nothing Then
                _Panel = New WindowsUIButtonPanel With {
                    .Size = New Size(300, 200)
                }
                For Each btn As General.Buttons In (
                        {
                            General.Buttons.[New],
                            General.Buttons.Delete
                                         })
                    Dim item As New WindowsUIButton
                    DirectCast(item, WindowsUIButton).Caption = Resources.Captions.Buttons.ResourceManager.GetString(btn.ToString)
                    With CType(item, WindowsUIButton)
                        .Image = CType(Resources.Images.ButtonImages.ResourceManager.GetObject(btn.ToString), Image)
                        .Tag = btn
                    End With

                    _Panel.Buttons.Add(item)
                Next

            End If
            Return _Panel
        End Get
    End Property
    Public Sub New()
        MyBase.New(UIHelper.Manager.Container)

        Me.Properties.Style = FlyoutStyle.MessageBox
        Me.Document = DirectCast(DirectCast(UIHelper.Manager.View, WindowsUIView).AddDocument(Panel, Nothing), Views.WindowsUI.Document)
        Me.Caption = "Επιλογή ενέργειας"
        DirectCast(UIHelper.Manager.View, WindowsUIView).ContentContainers.Add(Me)
    End Sub


End Class
