' Login panel whose fields live in an HTML content control bound through bindingSource to a
' UserInfo, prefilled from the last saved login or else the first stored user. Clicking the
' "login" element compares the typed password with the resolved user's. On a match it records the
' current user, saves the email as the last login and looks up the PC record for this machine. A
' single-branch device then opens the apps screen, while a multi-branch device opens the branch
' screen. All queries go through one lazily created unit of work, and skin changes recolor the
' check-edit's checked SVG.
Imports DevExpress.Utils.Svg
Imports DevExpress.Utils
Imports DevExpress.Utils.Colors
Imports DevExpress.Skins
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports NortaVan.UI.BaseObjects
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Html
Imports NortaVan.Data
Imports NortaVan.Data.Controler
Imports NortaVan.Data.BaseObjects
Imports NortaVan.Data.PersistentObjects.Model
Imports System.ComponentModel
Imports System.Drawing

Public Class uc_Login

#Region " Properties "


    ''' <summary>
    ''' Created on first read of uow and reused by every query here, so User and PC objects come
    ''' from the same session.
    ''' </summary>
    Private _uow As oUnitOfWork

    ''' <summary>
    ''' Cached candidate user; the user name validation overwrites it, and while it is Nothing each
    ''' read of user resolves it again.
    ''' </summary>
    Private _user As User

#End Region


#Region " Accessors "

    Private Property user() As User
        Get
            ' Fallback order is the stored last-login email, then the first User the query
            ' returns; with no users at all it stays Nothing and the next read queries again.
            If Object.Equals(_user, Nothing) Then

                Dim elastname As String = NortaVan.UI.BaseObjects.UIHelper.Settings.Item("UI_LastLogin")
                Dim euser = (From x In Me.uow.Query(Of User)() Where x.eMail = elastname Select x).FirstOrDefault
                _user = euser
                If Object.Equals(euser, Nothing) Then
                    _user = (From x In Me.uow.Query(Of User)() Select x).FirstOrDefault()
                End If


            End If
            Return _user
        End Get
        Set(ByVal value As User)
            _user = value
        End Set
    End Property

    Private ReadOnly Property uow() As oUnitOfWork
        Get
            If Object.Equals(_uow, Nothing) Then _uow = dbHelper.NewUnitOfWork
            Return _uow
        End Get
    End Property

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Called from the constructor after InitializeComponent, which creates svgImageCollection and
    ''' bindingSource; the new UserInfo carries the default avatar and the resolved user's email, so
    ''' the form opens with the last login filled in.
    ''' </summary>
    Private Sub InitDataContext()
        Dim avatar As SvgImage = svgImageCollection("default_photo")
        Dim eMailinfo As String = Nothing
        If user IsNot Nothing Then eMailinfo = user.eMail
        bindingSource.DataSource = New UserInfo(avatar) With {.eMail = eMailinfo}


        htmlContentControl.DataContext = bindingSource
    End Sub

#End Region

#Region " Ctor "

    Public Sub New()
        InitializeComponent()
        InitDataContext()
    End Sub

#End Region

#Region " Events "

    Private Sub uc_Login_Load(ByVal s As Object, ByVal ev As EventArgs) Handles Me.Load
        ' The password starts masked; the editor's button toggles this later.
        Dx_te_Password.UseSystemPasswordChar = True
    End Sub

    Private Sub dx_te_UserName_Enter(ByVal sender As Object, ByVal e As EventArgs)

    End Sub
    Private Sub dx_te_UserName_Validated(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub dx_te_Password_Enter(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub dx_te_Password_Validated(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Only the element with Id "login" triggers any work; clicks on other elements fall through
    ''' the Select Case.
    ''' </summary>
    Private Sub OnButtonClick(ByVal sender As Object, ByVal args As DxHtmlElementMouseEventArgs) Handles htmlContentControl.ElementMouseClick

        Dim TestDevice As Boolean = True

        Select Case args.Element.Id
            Case "login"
                Dim li As UserInfo = bindingSource.DataSource

                ' user is whatever the user name validation last set, or the lazily resolved
                ' default.
                If Not Object.Equals(user, Nothing) Then
                    Dim checker = li.Password
                    ' Object.Equals compares the two strings by value, and Nothing on both sides
                    ' counts as equal.
                    If Not Object.Equals(user.Password, checker) Then
                        UIHelper.ShowMessageBox("Επαλήθευση διαπιστευτηρίων", "Ο κωδικός πρόσβασης δεν είναι σωστός", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ' Clearing the bound password makes the user type it again after the
                        ' warning.
                        li.Password = Nothing
                    Else
                        dbHelper.Defaults.CurrentUser = user
                        ' Saving the email means the next construction of this control preselects
                        ' this user through the user getter.
                        NortaVan.UI.BaseObjects.UIHelper.Settings.Item("UI_LastLogin") = li.eMail
                        NortaVan.UI.BaseObjects.UIHelper.Settings.Save()
                        ' The device is matched on DESCRIPTION equal to the machine name, and only
                        ' the first match is used below.
                        Dim currentDevice = (From d In Me.uow.Query(Of PC)()
                                             Where d.DESCRIPTION = My.Computer.Name
                                             Select d).ToList

                        Dim multibranch As Boolean = CType(currentDevice(0), PC).MultiBranch

                        ' A single-branch PC supplies its own Branch, so the app goes straight to
                        ' the apps screen and applies rights. A multi-branch PC only sets the
                        ' device and leaves the branch to BranchScreen.
                        If Not multibranch Then
                            dbHelper.Defaults.CurrentDevice = currentDevice(0)
                            dbHelper.Defaults.CurrentBranch = CType(currentDevice(0), PC).Branch
                            UIHelper.View.ActivateContainer(UIHelper.AppsScreen)
                            UIHelper.AppsScreen.ApplyRights()
                        Else
                            If multibranch = TestDevice Then
                                dbHelper.Defaults.CurrentDevice = currentDevice(0)
                                UIHelper.View.ActivateContainer(UIHelper.SharedContainers.BranchScreen)
                            End If
                        End If
                    End If
                Else
                    UIHelper.ShowMessageBox("Επαλήθευση διαπιστευτηρίων", "Ανύπαρκτος λογαριασμός", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                End If


        End Select
    End Sub
    Protected Overrides Sub OnLookAndFeelChanged()
        EnsureSkinColors()
    End Sub
    Private Sub EnsureSkinColors()
        ' The image is detached before it is restyled and then reassigned, and a DefaultStyle is
        ' created when missing so its fill can be set.
        Dim imWarning As SvgImage = checkEdit.ImageOptions.SvgImageChecked
        checkEdit.ImageOptions.SvgImageChecked= Nothing
        If imWarning.DefaultStyle Is Nothing Then
            imWarning.DefaultStyle = New SvgStyle()
        End If
        imWarning.DefaultStyle.SetValue("fill", GetSkinColor("@HighlightAlternate"))
        checkEdit.ImageOptions.SvgImageChecked= imWarning
    End Sub
    Private Function GetSkinColor(ByVal skinColorName As String) As String
        ' The skin color is resolved for this control's LookAndFeel and turned into an HTML color
        ' string for the SVG fill attribute.
        Dim skinColor As System.Drawing.Color = DXSkinColorHelper.GetDXSkinColor(ColorCreator.Create("@HighlightAlternate"), LookAndFeel)
        Return ColorTranslator.ToHtml(skinColor)
    End Function

    Private Sub htmlContentControl_ValidatingEditor(ByVal sender As Object, ByVal e As BaseContainerValidateEditorEventArgs) Handles htmlContentControl.ValidatingEditor

    End Sub

    Private Sub dx_te_UserName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dx_te_UserName.Validating

        ' The email match replaces the cached user; if it yields Nothing, the next read of user
        ' falls back to the last-login or first user.
        user = (From x In uow.Query(Of User) Where Object.Equals(x.eMail, CType(sender, TextEdit).EditValue) Select x).FirstOrDefault
        If Object.Equals(user, Nothing) Then
            CType(sender, TextEdit).ErrorText = "Δεν υπάρχει χρήστης με αυτά τα στοιχεία"
        End If
    End Sub


    Private Sub dx_te_Password_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles dx_te_Password.Validating

        ' The typed value is compared with the Password on the bound UserInfo; a missing current
        ' item and a mismatch set the same error text.
        Dim bindinginfo As UserInfo = CType(bindingSource.Current, UserInfo)
        Dim checkpass As String = CType(CType(sender, BaseEdit).EditValue, String)

        If Object.Equals(bindinginfo, Nothing) Then
            CType(sender, ButtonEdit).ErrorText = "Λάθος κωδικός πρόσβασης"
        Else
            If Not Object.Equals(bindinginfo.Password, checkpass) Then
                CType(sender, ButtonEdit).ErrorText = "Λάθος κωδικός πρόσβασης"
            End If
        End If

    End Sub

    Private Sub dx_te_Password_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Dx_te_Password.ButtonClick

        ' The icon shows the action on offer: ShowPass while the text is masked, HidePass while it
        ' is revealed.
        Dx_te_Password.UseSystemPasswordChar = Not Dx_te_Password.UseSystemPasswordChar
        Select Case Dx_te_Password.UseSystemPasswordChar
            Case True
                Dx_te_Password.Buttons(0).ImageOptions.Image = Core.Resources.Images.ButtonImages.ShowPass
            Case Else
                Dx_te_Password.Buttons(0).ImageOptions.Image = Core.Resources.Images.ButtonImages.HidePass
        End Select
    End Sub

    Private Sub htmlContentControl_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles htmlContentControl.ShownEditor
        Dim control As HtmlContentControl = CType(sender, HtmlContentControl)
        ' Selecting all text when an editor opens lets typing replace the old value instead of
        ' appending to it.
        If TypeOf control.ActiveEditor Is TextEdit Then
            CType(CType(control.ActiveEditor, TextEdit), TextEdit).SelectAll()
        Else
            If TypeOf control.ActiveEditor Is ButtonEdit Then
                CType(CType(control.ActiveEditor, ButtonEdit), TextEdit).SelectAll()
            End If
        End If
    End Sub

#End Region

End Class
