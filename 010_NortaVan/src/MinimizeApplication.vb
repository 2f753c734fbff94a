' Supplies a context action for the WindowsUI view that minimizes one given form, and only while
' that form is maximized. The constructor stores the form. Each read of Command wraps CanMinimize
' and Minimize in a new DelegateCommand. Caption, Description and Image give the text and icon
' that the view shows for the action.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Preview
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Win
Imports NortaVan.Core.Resources
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports System.ComponentModel
Imports NortaVan.Core.General

<ActionGroup("Application", ActionType.Context, Index:=99, Order:=100)>
Public NotInheritable Class MinimizeApplication
    Implements IContentContainerAction

    ''' <summary>
    ''' The form this action minimizes. CanMinimize checks it for Nothing, so Minimize depends on
    ''' running only after the command's can-execute check allows it.
    ''' </summary>
    Private form As Form

    Private m_Image As Image = Images.ButtonImages.Minimize
    Private m_Caption As String = "Ελαχιστοποίηση"
    Private m_Description As String

    Public Sub New(ByVal form As Form)
        Me.form = form
    End Sub

    Private Function CanMinimize(ByVal container As IContentContainer) As Boolean
        ' Returns False for both Normal and already Minimized states, so the action is offered
        ' only when the window is maximized.
        Return form IsNot Nothing AndAlso form.WindowState = FormWindowState.Maximized
    End Function

    Private Sub Minimize(ByVal container As IContentContainer)
        form.WindowState = FormWindowState.Minimized
    End Sub

    Private ReadOnly Property Command As ICommand(Of IContentContainer) Implements IContentContainerAction.Command
        Get
            ' Builds a new command on each read. Both delegates ignore the container argument and
            ' act only on the stored form.
            Return New DelegateCommand(Of IContentContainer)(AddressOf CanMinimize, AddressOf Minimize)
        End Get
    End Property

    Public ReadOnly Property Caption As String Implements IContentContainerAction.Caption
        Get
            Return m_Caption
        End Get
    End Property

    Public ReadOnly Property Description As String Implements IContentContainerAction.Description
        Get
            Return m_Description
        End Get

    End Property
    Public ReadOnly Property Image As Image
        Get
            Return m_Image
        End Get
    End Property

End Class
