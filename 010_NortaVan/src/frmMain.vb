' Hosts the application's WindowsUI view and wires its startup, theming and shutdown. The
' constructor sets global skin and paint options, registers the minimize and change-screen
' actions, and hooks closing and skin-change events. Load configures report serialization and
' trusted assemblies, creates the UI helper by reflection, then starts a background thread that
' launches an updater after a delay. Closing always goes through a confirmation flyout. The themes
' page is built on first use and reused afterwards.
Imports DevExpress.Data
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Imports System.ComponentModel
Imports NortaVan.Core.Resources
Imports DevExpress.Utils.Serializing
Imports NortaVan.Data.PersistentObjects.Model
Imports NortaVan.Data.Controler
Imports NortaVan.Core.General.MyData
Imports DevExpress.Xpo

Partial Public Class frmMain
    ''' <summary>
    ''' Caches the assembly that ctrlRef loads, so the load happens only once.
    ''' </summary>
    Private _Controls As Assembly
    ''' <summary>
    ''' Set in frmMain_Load and read later by the StartSilent thread.
    ''' </summary>
    Private updaterModulePath As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        If Not Me.DesignMode Then
            Call DevExpress.XtraEditors.WindowsFormsSettings.EnableFormSkins()
            Call DevExpress.XtraEditors.WindowsFormsSettings.ForceDirectXPaint()
            DevExpress.XtraEditors.WindowsFormsSettings.ScrollUIMode = DevExpress.XtraEditors.ScrollUIMode.Fluent

            WindowsUIView.ContentContainerActions.Add(New MinimizeApplication(Me))

            WindowsUIView.ContentContainerActions.Add(New ChangeScreen(Me))
            AddHandler Me.FormClosing, AddressOf Me.frmMain_Closing
            ' Listens to the default look-and-feel, so a skin change from any part of the
            ' application gets persisted.
            AddHandler UserLookAndFeel.Default.StyleChanged, AddressOf LookAndFeel_StyleChanged
        End If
    End Sub

    Private Sub LookAndFeel_StyleChanged(sender As Object, e As EventArgs)
        ' Stores the active skin name under "UI_Theme" and saves the settings at once, on every
        ' style change.
        NortaVan.UI.BaseObjects.UIHelper.Settings("UI_Theme") = UserLookAndFeel.Default.SkinName
        NortaVan.UI.BaseObjects.UIHelper.Settings.Save()
    End Sub

    Public Sub HideNavigationBar()
        NortaVan.UI.Controls.UiHelper.Navigation.HideNavigationBar()
    End Sub

    ''' <summary>
    ''' Builds an appearance that matches the current Metro actions bar. Back and border colors both
    ''' take the bar's back color. The fore color falls back to the actions-bar button element when
    ''' the bar's own ForeColor is Empty.
    ''' </summary>
    Private Function GetApperance() As AppearanceObject
        Dim appearanceObject As New AppearanceObject()
        Dim currentSkin As Skin = MetroUISkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
        Dim currentSkinElement As SkinElement = currentSkin(MetroUISkins.SkinActionsBar)
        Dim currentBackColor As System.Drawing.Color = currentSkinElement.Color.GetBackColor()
        Dim fontFamilyName As System.String = WindowsUIViewPainter.DefaultFont.FontFamily.Name

        With appearanceObject
            .Options.UseBackColor = True
            .Options.UseBorderColor = True
            .BackColor = currentBackColor
            .BorderColor = currentBackColor

            .Options.UseForeColor = True
            If currentSkinElement.Color.ForeColor = System.Drawing.Color.Empty Then
                .ForeColor = currentSkin(MetroUISkins.SkinActionsBarButton).Color.GetForeColor()
            Else
                .ForeColor = currentSkinElement.Color.ForeColor
            End If
        End With
        Return appearanceObject
    End Function



    ''' <summary>
    ''' Returns True when at least one Delivery or Sale invoice is printed, has no TaxMark, has a
    ''' MyData type code in the wholesale or retail lists, and was published between the company's
    ''' SendDate and today. Any exception yields False, so a failing query reads the same as having
    ''' nothing to send.
    ''' </summary>
    Private Function MyDataWarnings() As Boolean
        ' Holds the full type names, which are compared against each invoice's ClassInfo.FullName.
        Dim lstValidCLassInfo As String() = {GetType(Delivery).ToString(), GetType(Sale).ToString}
        Try
            Dim lstInvoiceTypes As List(Of Core.General.MyData.invoiceType) = UI.Controls.InvoiceHelper.WholesaleDocs.Union(UI.Controls.InvoiceHelper.RetailDocs).ToList
            ' Runs on a fresh unit of work from dbHelper. The class filter is applied afterwards
            ' to the resulting list.
            Dim ldspInvoicesNotSent As IList(Of Invoice) = (From d As Invoice In dbHelper.NewUnitOfWork.Query(Of Invoice)()
                                                            Where d.PUBLISHED >= dbHelper.Defaults.CurrentBranch.Company.SendDate AndAlso d.PUBLISHED <= Date.Today AndAlso d.PRINTED = True AndAlso
                                                            lstInvoiceTypes.Contains(d.TYPE.MyDataCode) AndAlso String.IsNullOrEmpty(d.TaxMark)
                                                            Select d).ToList


            Return ldspInvoicesNotSent.Where(Function(x As Invoice) lstValidCLassInfo.Contains(x.ClassInfo.FullName)).Count > 0

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Yes and No commands carry DialogResult values, which the caller reads back from the flyout's
    ''' result object.
    ''' </summary>
    Private Function CreateMyDataAction() As FlyoutAction
        Dim flyoutAct As New FlyoutAction()
        With flyoutAct
            .Caption = "Αποστολή δεδομένων στο my data"
            .Description = "Υπάρχουν παραστατικά που δεν έχουν αποσταλεί στο my data . Θέλετε να αποσταλούν"
            'Use the 'Commands' collection to add custom commands. 
            .Commands.Add(
                    New FlyoutCommand With {
                        .Result = System.Windows.Forms.DialogResult.Yes,
                        .Text = "Ναί"
                    })
            .Commands.Add(
                    New FlyoutCommand With {
                        .Result = System.Windows.Forms.DialogResult.No,
                        .Text = "Οχι"
                    })
        End With
        Return flyoutAct
    End Function

    ''' <summary>
    ''' Confirmation shown by frmMain_Closing. Only a Yes result lets the application end.
    ''' </summary>
    Private Function CreateCloseAction() As FlyoutAction
        Dim flyoutAct As New FlyoutAction()
        With flyoutAct
            .Caption = "Επιβεβαίωση εξόδου"
            .Description = "Θέλετε να τερματίσετε την εφαρμογή ?"
            'Use the 'Commands' collection to add custom commands. 
            .Commands.Add(
                    New FlyoutCommand With {
                        .Result = System.Windows.Forms.DialogResult.Yes,
                        .Text = "Ναί"
                    })
            .Commands.Add(
                    New FlyoutCommand With {
                        .Result = System.Windows.Forms.DialogResult.No,
                        .Text = "Οχι"
                    })
        End With
        Return flyoutAct
    End Function
    Private Function CreateBackupAction() As FlyoutAction
        Dim flyoutAct As New FlyoutAction()
        With flyoutAct
            .Caption = "Δημιουργία αντιγράφου ασφαλείας "
            .Description = "Θέλετε να δημιουργήσετε αντίγραφο ασφαλείας ?"
            'Use the 'Commands' collection to add custom commands. 
            .Commands.Add(
                    New FlyoutCommand With {
                        .Result = System.Windows.Forms.DialogResult.Yes,
                        .Text = "Δημιουργία"
                    })
            .Commands.Add(
                    New FlyoutCommand With {
                        .Result = System.Windows.Forms.DialogResult.No,
                        .Text = "Κλείσιμο"
                    })
        End With
        Return flyoutAct
    End Function
    ''' <summary>
    ''' Loads "NortaVan.UI.Controls" by name on first access and returns the cached assembly after
    ''' that.
    ''' </summary>
    Private ReadOnly Property ctrlRef As System.Reflection.Assembly
        Get
            If _Controls Is Nothing Then
                _Controls = System.AppDomain.CurrentDomain.Load("NortaVan.UI.Controls")
            End If
            Return _Controls
        End Get

    End Property

    Private Sub InitializeThemes()

        ' Adds a left-edge navigation action. Clicking it hides the actions bar and opens the
        ' themes page.
        Dim action As New DelegateAction(AddressOf Me.canExecuteFunction,
         AddressOf Me.actionFunction) With {.Caption = "Θέματα",
                                            .Type = ActionType.Navigation,
                                            .Edge = ActionEdge.Left,
                                            .Behavior = ActionBehavior.HideBarOnClick}
        WindowsUIView.ContentContainerActions.Add(action)
    End Sub

    Public Function canExecuteFunction() As Boolean
        ' Disables the action while the themes page is active. Calling ThemesPage here creates the
        ' page if it does not exist yet.
        Return WindowsUIView.ActiveContentContainer IsNot ThemesPage()
    End Function
    Public Sub actionFunction()
        ' Sets the currently active container as the page's parent, so back navigation from the
        ' themes page returns to the screen the user came from.
        ThemesPage().Parent = WindowsUIView.ContentContainers(WindowsUIView.ContentContainers.IndexOf(WindowsUIView.ActiveContentContainer))
        WindowsUIView.ActivateContainer(ThemesPage())
    End Sub

    Private WithEvents _ThemesPage As Page
    Protected Function ThemesPage() As Page
        ' The page is created and added to ContentContainers only once. Later calls return the
        ' same instance.
        If _ThemesPage Is Nothing Then
            _ThemesPage = New Page(components) With {.Caption = "Θέματα", .Image = Nothing}
            _ThemesPage.Document = WindowsUIView.AddDocument(New NortaVan.UI.Controls.uc_Themes)
            _ThemesPage.Name = "Themes"
            ' Add the page to the main container
            WindowsUIView.ContentContainers.Add(_ThemesPage)
        End If
        Return _ThemesPage

    End Function

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Turns on safe deserialization before registering any trusted assemblies.
        DeserializationSettings.EnableSafeDeserialization()
        ' Saves reports in CodeDom format, does not keep the format they were loaded in, and still
        ' allows CodeDom layouts to be deserialized.
        DevExpress.XtraReports.Configuration.Settings.Default.StorageOptions.SavingFormat = DevExpress.XtraReports.UI.SerializationFormat.CodeDom
        DevExpress.XtraReports.Configuration.Settings.Default.StorageOptions.ShouldKeepLoadingFormat = False
        DevExpress.XtraReports.Configuration.Settings.Default.AllowCodeDomLayoutDeserialization = True

        Call DevExpress.Utils.DeserializationSettings.RegisterTrustedAssembly(GetType(System.Data.DataSet).Assembly)
        ' Trusts only the DevExpress and NortaVan assemblies already loaded at this moment.
        ' Assemblies loaded later are not registered by these loops.
        For Each ass In AppDomain.CurrentDomain.GetAssemblies.Where(Function(x) x.FullName.StartsWith("DevExpress")).ToList
            Call DevExpress.Utils.DeserializationSettings.RegisterTrustedAssembly(ass)
        Next

        Call DevExpress.Utils.DeserializationSettings.RegisterTrustedAssembly(GetType(XPBaseObject).Assembly)
        For Each ass In AppDomain.CurrentDomain.GetAssemblies.Where(Function(x) x.FullName.StartsWith("NortaVan")).ToList
            Call DevExpress.Utils.DeserializationSettings.RegisterTrustedAssembly(ass)
        Next

        ' Creates UiHelper by case-insensitive name, passing the DocumentManager, the Cleaning app
        ' value and the Invoicing feature value to its constructor. The returned instance is
        ' discarded, so only the constructor's side effects matter.
        Call ctrlRef.CreateInstance("NortaVan.UI.Controls.UiHelper", True, Reflection.BindingFlags.Default, Nothing, {DocumentManager, Core.General.Apps.Cleaning, Core.General.Feature.Invoicing}, Nothing, Nothing)

        ' Runs the updater launch off the UI thread so loading is not blocked.
        Dim clsUpdate As Thread = New Thread(New ThreadStart(AddressOf StartSilent))
        clsUpdate.Start()
        ' Assigned right after the thread starts. StartSilent reads it only after its ten-second
        ' wait.
        updaterModulePath = IO.Path.Combine(Application.StartupPath, "ucdater.exe")


    End Sub

    Private Sub StartSilent()
        ' Delays the updater launch by ten seconds after the form loads.
        System.Threading.Thread.Sleep(10000)
        Try
            Dim myProc As System.Diagnostics.Process
            ' Launches the updater with "/silent" and closes the handle at once without waiting
            ' for it. Any failure to start is ignored.
            myProc = System.Diagnostics.Process.Start(updaterModulePath, "/silent")
            myProc.Close()
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Cancels the close and shows the confirmation flyout, unless the closing flyout is already
    ''' visible, in which case the close proceeds untouched. If ShowConfirmationFlyout returns
    ''' False, Cancel stays True and the form remains open.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        If Not Me.WindowsUIView.GetController().ClosingFlyout.IsVisible Then
            e.Cancel = True
            Dim resultFromFlyout As Object = Nothing
            If Me.WindowsUIView.GetController().ShowConfirmationFlyout(Me.CreateCloseAction(), resultFromFlyout) Then
                If DirectCast(resultFromFlyout, System.Windows.Forms.DialogResult) = DialogResult.Yes Then
                    e.Cancel = False
                    ' Kill ends the process immediately, so the rest of the close sequence and any
                    ' later shutdown code do not run.
                    Process.GetCurrentProcess().Kill()
                Else
                    e.Cancel = True
                End If
            End If
        End If

    End Sub


End Class
