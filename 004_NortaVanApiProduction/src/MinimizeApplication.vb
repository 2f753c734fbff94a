' Context action in the "Application" group that minimizes the main window. The command is enabled
' only while the window is maximized, and executing it switches the window to minimized. The
' caption is a fixed string, the image comes from shared button resources, and the description is
' left unset.
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.Resources.Images

<ActionGroup(
 "Application",
 ActionType.Context,
 Order:=100,
 Index:=99)>
Public NotInheritable Class MinimizeApplication
	Implements IContentContainerAction
	Private form As Form
	Public Sub New(ByVal form As Form)
		Me.form = form
	End Sub
	Private Function CanMinimize(ByVal container As IContentContainer) As Boolean
		' A restored or already minimized window keeps the action disabled, as does a missing
		' window.
		Return form IsNot Nothing AndAlso form.WindowState = FormWindowState.Maximized
	End Function
	Private Sub Minimize(ByVal container As IContentContainer)
		form.WindowState = FormWindowState.Minimized
	End Sub
	ReadOnly Property Command() As ICommand(Of IContentContainer) Implements IUIAction(Of IContentContainer).Command
		Get
			Return New DelegateCommand(Of IContentContainer)(AddressOf CanMinimize, AddressOf Minimize)
		End Get
	End Property
	Dim m_Image As Image = ButtonImages.Minimize
	ReadOnly Property Image() As Image
		Get
			Return m_Image
		End Get
	End Property
	Dim m_Caption As String = "Ελαχιστοποίηση"
	Public ReadOnly Property Caption As String Implements IHasCaption.Caption
		Get
			Return m_Caption
		End Get
	End Property
	Dim m_Description As String
	Public ReadOnly Property Description As String Implements IHasDescription.Description
		Get
			Return m_Description
		End Get
	End Property
End Class
