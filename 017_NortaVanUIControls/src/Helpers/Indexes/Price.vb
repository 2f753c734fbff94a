' Two index helpers, each tagged with the model type it serves, extend a DevExpress WindowsUI
' index page. The Price helper takes over the page's ButtonClick event: it opens a modal
' copy-prices flyout for its own button and forwards every other click to the page's handler. The
' Receipt helper adds a year popup action to the page. That popup's buttons reload the index grid
' with Carpet rows filtered by season, queried on a background task while a wait form is shown.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports NortaVan.Core.General
Imports NortaVan.Core.Resources
Imports NortaVan.Data.Controler
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.UI.BaseObjects
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Customization

Namespace Helpers.Indexes
    <oIndexHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Price))>
    Public Class Price
        Inherits NortaVan.UI.BaseObjects.IndexHelper

        Public Sub New(ByVal Index As oIndex)
            MyBase.New(Index)
            ' Only a page of type IndexPage is hooked. With any other page type, this helper adds
            ' no button and changes no click handling.
            Dim ip As NortaVan.UI.BaseObjects.IndexPage = TryCast(Index.Page, NortaVan.UI.BaseObjects.IndexPage)
            If ip IsNot Nothing Then
                ' The page's own handler is removed before this one is attached, so each click
                ' reaches exactly one handler. Without the removal, the page would also receive
                ' the CopyPrices click.
                RemoveHandler ip.ButtonClick, AddressOf ip.IndexPage_ButtonClick
                AddHandler ip.ButtonClick, AddressOf Me.IndexPage_ButtonClick
                ip.AddExtraButton(Buttons.CopyPrices, 1)
            End If
        End Sub


        Public Sub IndexPage_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs)
            Dim WindowsUIButton As DevExpress.XtraBars.Docking2010.WindowsUIButton = CType(e.Button, DevExpress.XtraBars.Docking2010.WindowsUIButton)
            ' The button Tag must convert to an integer. A Tag that cannot be converted throws
            ' here before any dialog opens.
            If CInt(WindowsUIButton.Tag) = Buttons.CopyPrices Then

                Dim Action As New Views.WindowsUI.FlyoutAction
                Action.Image = NortaVan.Core.Resources.Images.ButtonImages.settings
                Action.Caption = "Αντιγραφή τιμοκαταλόγων"

                Dim dialog As FlyoutDialog = New FlyoutDialog(UiHelper.Manager.ContainerControl, Action, New uc_copy_prices) With {.Name = "CopyPrices"}
                ' ShowDialog is modal and blocks until the flyout closes.
                dialog.ShowDialog()

            Else
                ' Clicks on any other button are forwarded, which keeps the page's default
                ' behaviour for its standard buttons.
                MyBase.Page.IndexPage_ButtonClick(sender, e)
            End If
        End Sub

        Public Sub OnWizardButtonClick()
            Dim Action As New Views.WindowsUI.FlyoutAction
            Action.Caption = "Δημιουργία ραφιών"
            ' The 700x320 control sits inside an 800x420 flyout, which leaves a margin around the
            ' content.
            Dim uc As New uc_CreateShelves With {.Size = New System.Drawing.Size(700, 320)}
            Dim dialog As FlyoutDialog = New FlyoutDialog(Me.Page.Manager.ContainerControl, Action, uc)
            With dialog
                .Size = New System.Drawing.Size(800, 420)
            End With
            dialog.ShowDialog()

        End Sub
    End Class

    <oIndexHelperInfos(GetType(NortaVan.Data.PersistentObjects.Model.Receipt))>
    Public Class Receipt
        Inherits NortaVan.UI.BaseObjects.IndexHelper

        ''' <summary>
        ''' Created once and cached by YearPopUpAction. Later calls return the same action and the
        ''' same year buttons.
        ''' </summary>
        Protected _YearAction As DelegatePopupControlAction

        Public Sub New(ByVal Index As oIndex)
            MyBase.New(Index)

            Dim ip As NortaVan.UI.BaseObjects.IndexPage = TryCast(Index.Page, NortaVan.UI.BaseObjects.IndexPage)
            If ip IsNot Nothing Then
                ip.Actions.Add(YearPopUpAction())
            End If

        End Sub

        ''' <summary>
        ''' The caption and image are looked up in resources by the enum member name, so each button
        ''' name needs a matching resource key. The Tag keeps the enum value so a click handler can
        ''' tell the buttons apart.
        ''' </summary>
        Private Sub AddExtraButtons()

            Dim listOfExtraButtons As Buttons() = {}
            listOfExtraButtons = {Buttons.ProcessDeliveries}
            For Each btn In listOfExtraButtons
                Dim wb As New WindowsUIButton With {.ImageLocation = ImageLocation.TopLeft,
                                                        .Caption = NortaVan.Core.Resources.Captions.Buttons.ResourceManager.GetString(btn.ToString),
                                                        .Image = NortaVan.Core.Resources.Images.ButtonImages.ResourceManager.GetObject(btn.ToString),
                                                        .Tag = btn}

                Index.Page.Buttons.Add(wb)
            Next
        End Sub

        Private Function YearPopUpAction() As DelegatePopupControlAction
            If _YearAction Is Nothing Then
                ' The popup is gated by canShowYearsAction, which depends on the current user's
                ' role.
                _YearAction = New DelegatePopupControlAction(Function(a) canShowYearsAction()
                                                             )
                Dim panel As New WindowsUIButtonPanel
                With panel
                    ' Receipts are grouped by the year of PUBLISHED, written as text. This gives
                    ' one entry per distinct year that has any receipt.
                    Dim q = (From c In uow.Query(Of NortaVan.Data.PersistentObjects.Model.Receipt)()
                             Group By YearText = c.PUBLISHED.Year.ToString Into Group
                             Select New With {.Year = YearText}).ToList
                    ' The sort is on strings. For four-digit years this gives the same order as a
                    ' numeric sort.
                    Dim years = (From s In q Order By s.Year).ToList


                    ' "0000" converts to 0 in ButtonYears_Click, and GetData treats 0 as no season
                    ' filter.
                    Dim btn As New WindowsUIButton With {.Caption = "Ολα",
                                                             .Tag = "0000"}
                    AddHandler btn.Click, AddressOf ButtonYears_Click
                    .Buttons.Add(btn)
                    ' Declaring year As Object makes year.Year a late-bound access on the
                    ' anonymous type.
                    For Each year As Object In years

                        btn = New WindowsUIButton With {.Caption = year.Year,
                                                             .Tag = year.Year}

                        AddHandler btn.Click, AddressOf ButtonYears_Click
                        .Buttons.Add(btn)
                    Next

                    .Orientation = System.Windows.Forms.Orientation.Vertical
                    ' The height grows by 50 pixels per button plus 50 pixels extra. For example,
                    ' the All button plus three years is four buttons, giving 4*50+50 = 250
                    ' pixels.
                    .Size = New System.Drawing.Size(180, .Buttons.Count * 50 + 50)
                    .WrapButtons = True
                    .ContentAlignment = ContentAlignment.TopLeft
                    .Padding = New Padding(10)
                    With .AppearanceButton
                        With .Normal
                            .TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
                            .TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                        End With
                    End With
                End With


                With _YearAction
                    .Caption = "Ετος"
                    .Type = DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Navigation
                    .Edge = Views.WindowsUI.ActionEdge.Right
                    .Behavior = ActionBehavior.Popup
                    .Image = NortaVan.Core.Resources.Images.ButtonImages.Find
                    .Control = panel
                End With
            End If
            Return _YearAction
        End Function

        Function canShowYearsAction() As Boolean
            ' Returns True only for the Admin, Manager and SuperAdmin roles. Every other role
            ' returns False.
            Select Case dbHelper.Defaults.CurrentUser.Role
                Case NortaVan.Core.General.UserRole.Admin, NortaVan.Core.General.UserRole.Manager, NortaVan.Core.General.UserRole.SuperAdmin
                    Return True
                Case Else
                    Return False
            End Select
        End Function


        Private Sub ButtonYears_Click(sender As Object, e As EventArgs)
            ' The Tag is a year string, or "0000", and is converted to Short. Four-digit values
            ' fit within Short's 32767 limit.
            Dim seazon As Short = CShort(CType(sender, DevExpress.XtraBars.Docking2010.WindowsUIButton).Tag)
            InitCollection(seazon)
        End Sub


        Private Function GetData(Seazon As Short) As IList
            Dim list As IList
            ' A season of 0 returns every Carpet row. Any other value keeps only rows whose Seazon
            ' equals it.
            If Seazon = 0 Then
                list = uow.Query(Of Data.PersistentObjects.Model.Carpet)().Select(Function(c) c).ToList
            Else
                list = uow.Query(Of Data.PersistentObjects.Model.Carpet)().Where(Function(c) c.Seazon = Seazon).Select(Function(c) c).ToList
            End If

            Return list
        End Function

        Public Async Sub InitCollection(Seazon As Short)
            ' The UI work before and after Await runs on the caller's thread. Only the GetData
            ' query runs on the thread pool.
            Dim indexControl As oIndex = CType(Page.Document.Control, oIndex)

            Try
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowDefaultWaitForm(indexControl.FindForm, True, True, "Φόρτωση στοιχείων ", "Παρακαλώ περιμένετε...")
                ' The grid is cleared before loading starts, so it shows no rows while the query
                ' runs and stays empty if the query fails.
                indexControl.GridControl.DataSource = Nothing
                Dim list As IList = Await System.Threading.Tasks.Task.Run(Function() GetData(Seazon))
                indexControl.GridControl.DataSource = list
            Catch ex As Exception
                ' Catch runs before Finally, so the error box appears while the wait form may
                ' still be visible. Because this is an Async Sub, catching exceptions here keeps
                ' them from escaping to the caller.
                UiHelper.ShowMessageBox("Φόρτωση δεδομένων", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' The wait form is closed only if it is actually showing. This avoids calling
                ' close when the show call itself failed.
                If DevExpress.XtraSplashScreen.SplashScreenManager.Default IsNot Nothing AndAlso DevExpress.XtraSplashScreen.SplashScreenManager.Default.IsSplashFormVisible Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseDefaultWaitForm()
                End If
            End Try
        End Sub

    End Class
End Namespace
