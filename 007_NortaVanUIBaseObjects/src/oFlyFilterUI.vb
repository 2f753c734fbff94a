' Supplies a flyout panel's content on demand. The constructor subscribes to the view's
' QueryControl event, and the handler answers with one fill-docked accordion, created on the first
' request and reused afterwards.
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Navigation
Imports NortaVan.Win.BaseObjects

Public Class oFlyFilterUI
    Inherits oFlyoutPanelControlBase


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AddHandler WindowsUIView.QueryControl, AddressOf View_QueryControl
    End Sub

    Private _Accordion As AccordionControl
    Protected Friend ReadOnly Property Accordion As AccordionControl
        Get
            If Equals(_Accordion, Nothing) Then
                _Accordion = New AccordionControl With {
                    .Dock = DockStyle.Fill,
                    .Padding = New Padding(10)
                }
            End If

            Return _Accordion
        End Get

    End Property

    ''' <summary>
    ''' Ignores which document is queried, so each query gets the same accordion instance.
    ''' </summary>
    Private Sub View_QueryControl(ByVal sender As Object, ByVal e As Views.QueryControlEventArgs)
        e.Control = Me.Accordion

    End Sub

End Class
