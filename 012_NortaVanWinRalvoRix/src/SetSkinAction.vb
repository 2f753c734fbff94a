' Context action of the Application group that applies one named skin to the whole application and
' stores that name in the UI_Theme setting. Each instance holds its own skin and caption.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

''' <summary>
''' Action-bar command that switches the application skin and keeps it in UI_Theme for the next
''' start.
''' </summary>
<ActionGroup("Application", ActionType.Context, Index:=98, Order:=100)>
Public NotInheritable Class SetSkinAction
    Implements IContentContainerAction

    Private ReadOnly skinName As String
    Private ReadOnly mycaption As String

    Public Sub New(ByVal skinName As String, ByVal caption As String)
        Me.skinName = skinName
        Me.mycaption = caption
    End Sub

    Private Function IsEnabled(ByVal obj As IContentContainer) As Boolean
        ' The action is disabled for the skin already in use, so the current skin cannot be chosen
        ' again.
        Return DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName <> skinName
    End Function

    Private Sub Execute(ByVal obj As IContentContainer)
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(skinName)
        My.Settings.UI_Theme = skinName
    End Sub

    Private ReadOnly Property UIAction_Command() As ICommand(Of IContentContainer) Implements IUIAction(Of IContentContainer).Command
        Get
            ' A new DelegateCommand is built on each read, with IsEnabled as its can-execute test
            ' and Execute as its action.
            Return New DelegateCommand(Of IContentContainer)(AddressOf Me.IsEnabled, AddressOf Me.Execute)
        End Get
    End Property

    Public ReadOnly Property Caption() As String Implements IContentContainerAction.Caption
        Get
            Return mycaption
        End Get
    End Property

    Public ReadOnly Property Description() As String Implements IContentContainerAction.Description
        Get
            Return skinName
        End Get
    End Property
End Class
