' Moves the main window to another monitor and maximizes it there, offered as a context action in
' the "Application" action group of a WindowsUI content container. The command's can-execute check
' only counts the screens, while its execute step picks the target screen and re-lays out the
' window. The window is handed in through the constructor and is kept for later command calls.
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.Resources.Images

<ActionGroup(
 "Application",
 ActionType.Context,
 Order:=99,
 Index:=98)>
Public NotInheritable Class ChangeScreen
	Implements IContentContainerAction
	Private form As Form
	Public Sub New(ByVal form As Form)
		Me.form = form
	End Sub
	''' <summary>
	''' The command is enabled only when more than one monitor is attached; it does not check which
	''' screen currently holds the window.
	''' </summary>
	Private Function CanChange(ByVal container As IContentContainer) As Boolean
		Return Screen.AllScreens.Count > 1
	End Function
	Private Sub Minimize(ByVal container As IContentContainer)
		' The target is the first screen whose top-left corner differs from the window's location.
		' For example, a window at (0,0) with a second screen at (1920,0) moves to (1920,0). If
		' the window sits at no screen's corner, the first screen listed is chosen.
		Dim targetScreen = Screen.AllScreens _
		.Where(Function(s) s.Bounds.Location <> form.Location) _
		.Select(Function(s) s).FirstOrDefault


		If Not Object.Equals(targetScreen, Nothing) Then
			' Requires the constructor's window to be a frmMain, because HideNavigationBar is
			' called on it.
			Dim f As frmMain = form
			With f
				.StartPosition = FormStartPosition.Manual
				' The window is set to Normal first, because new bounds are not shown while it is
				' maximized; it is maximized again once it sits on the target screen.
				.WindowState = FormWindowState.Normal
				.SetDesktopBounds(targetScreen.Bounds.X, targetScreen.Bounds.Y,
				targetScreen.Bounds.Width, targetScreen.Bounds.Height)
				.SetDesktopLocation(targetScreen.Bounds.X, targetScreen.Bounds.Y)
				.StartPosition = FormStartPosition.CenterScreen
				.WindowState = FormWindowState.Maximized
				.HideNavigationBar()
			End With

		End If
	End Sub
	ReadOnly Property Command() As ICommand(Of IContentContainer) Implements IUIAction(Of IContentContainer).Command
		Get
			Return New DelegateCommand(Of IContentContainer)(AddressOf CanChange, AddressOf Minimize)
		End Get
	End Property
	Dim m_Image As Image = ButtonImages.Monitor
	ReadOnly Property Image() As Image
		Get
			Return m_Image
		End Get
	End Property
	Dim m_Caption As String = "Οθόνη"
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
