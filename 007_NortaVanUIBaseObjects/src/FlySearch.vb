' A flyout panel that hosts a WindowsUI view for searching XPO class metadata. The constructor
' stores the class info and adds an Edit action to the search page. When the view asks for a
' document's control, a search control is built from that stored class info and its text box is
' focused. Showing the flyout focuses the text box again if the search document is active. Escape
' hides the popup, and a style change recolours the view from the Metro skin's action bar.
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Public Class FlySearch

#Region "Variables Declarations"
    Dim _infos As DevExpress.Xpo.Metadata.XPClassInfo
#End Region


#Region "Constructor"
    Public Sub New(ByVal Infos As DevExpress.Xpo.Metadata.XPClassInfo)

        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _infos = Infos

        ' The action runs EditActionFunction only while canExecuteFunction returns True, which it
        ' does in every case, and clicking it hides the action bar.
        Dim editAction As New DelegateAction(AddressOf canExecuteFunction, AddressOf EditActionFunction)
        With editAction
            .Caption = "Επεξεργασία"
            .Type = ActionType.Navigation
            .Edge = ActionEdge.Right
            .Behavior = ActionBehavior.HideBarOnClick
            .Image = NortaVan.Core.Resources.Images.ButtonImages.Edit


        End With
        dx_Page_Search.Actions.Add(editAction)
    End Sub

#End Region

#Region "Logic Functions"


    Public Function canExecuteFunction() As Boolean
        Return True
    End Function

    Public Sub EditActionFunction()
    End Sub
#End Region

#Region "Control Events"

    ''' <summary>
    ''' The view raises this when a document needs its control; ControlName picks the case, and any
    ''' other name leaves e.Control unset.
    ''' </summary>
    Private Sub WindowsUIView_QueryControl(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.QueryControlEventArgs) Handles WindowsUIView.QueryControl
        Select Case e.Document.ControlName
            Case "uc_Search"

                ' This passes the class info stored by the constructor, so the search control gets
                ' the same metadata the flyout was built with.
                e.Control = New uc_Search(_infos)
                e.Control.Focus()
                ' Focus goes to the inner text box so typing starts at once; FlySearch_Shown
                ' repeats this for when the control already exists.
                DirectCast(e.Control, uc_Search).TextEdit.Focus()
            Case "uc_SearchBy"
                e.Control = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        End Select
    End Sub
#End Region


#Region "Overridden Methods"
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.Escape Then
            HidePopup()
        End If

    End Function
#End Region

#Region "Methods"

    Public Sub LookAndFeel_StyleChanged(sender As Object, e As EventArgs)
        ' The colours come from the action bar element of the Metro skin for the current default
        ' look and feel, so the view and its document match the bar.
        Dim skin As Skin = MetroUISkins.GetSkin(UserLookAndFeel.Default.ActiveLookAndFeel)
        Dim actionBarElement As SkinElement = skin(MetroUISkins.SkinActionsBar)
        Dim barBackColor As Color = actionBarElement.Color.GetBackColor()
        Dim fontName As String = WindowsUIViewPainter.DefaultFont.FontFamily.Name
        WindowsUIView.Appearance.BackColor = barBackColor
        ' This needs an active document whose control is an XtraUserControl, or the cast throws.
        DirectCast(WindowsUIView.ActiveDocument.Control, DevExpress.XtraEditors.XtraUserControl).Appearance.BackColor = barBackColor
        WindowsUIView.Appearance.BorderColor = actionBarElement.Color.GetForeColor()
    End Sub

#End Region

    Private Sub FlySearch_Shown(sender As Object, e As DevExpress.Utils.FlyoutPanelEventArgs) Handles Me.Shown
        ' The search control is focused only when its document is the active one.
        If Object.Equals(WindowsUIView.ActiveDocument, dx_Doc_Search) Then
            Dim oSearch As uc_Search = CType(dx_Doc_Search.Control, uc_Search)
            oSearch.Focus()
            oSearch.TextEdit.Focus()
        End If
    End Sub
End Class
