' Sets up the main shell form. The settings constructor registers bonus skins, stores the settings
' in UIHelper, applies the saved theme and keeps later theme changes saved. It then creates a
' UiHelper from the NortaVan.UI.Controls assembly by reflection, passing the document manager, app
' and feature. Next it recolors tile controls hosted in page groups to match the Metro actions bar
' skin, and adds a minimize action to the view. License validation and localizer installation are
' public methods that callers invoke separately. MinimizeApplication is a content container action
' that minimizes the owning form only while the form is maximized.
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI.MetroTheme
Imports DevExpress.XtraBars.Docking2010

Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects
Imports Babel.Licensing
Imports Babel.Licensing.Crypto
Imports NortaVan.Utils

Public Class frmBase


  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub
  ''' <summary>
  ''' Feature defaults to 0, which is converted to the Feature enum. The parameterless constructor
  ''' skips all of the setup below.
  ''' </summary>
  Public Sub New(ByVal Settings As System.Configuration.ApplicationSettingsBase, Optional ByVal App As Apps = Apps.Workflow, Optional ByVal Feature As NortaVan.Core.General.Feature = 0)
    MyBase.New()
    InitializeComponent()

    DevExpress.UserSkins.BonusSkins.Register()
    DevExpress.Skins.SkinManager.EnableFormSkins()
    '''MUST SET Settings BEFORE EDIT 4 filters
    UIHelper.Settings = Settings

    DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(UIHelper.Settings("UI_Theme"))
    ' The handler is attached after SetSkinStyle, so applying the stored theme does not itself
    ' trigger a save.
    AddHandler DevExpress.LookAndFeel.UserLookAndFeel.Default.StyleChanged, AddressOf LookAndFeel_StyleChanged
    
    ' The object created here is not stored. It receives the DocumentManager, App and Feature as
    ' constructor arguments, and the type name is matched ignoring case.
    ctrlRef.CreateInstance("NortaVan.UI.Controls.UiHelper",True,Reflection.BindingFlags.Default,Nothing,{DocumentManager,App,Feature},Nothing,Nothing)    
    
    ChangeTiles()
    WindowsUIView.ContentContainerActions.Add(New MinimizeApplication(Me))

  End Sub
  ''' <summary>
  ''' The new skin name is saved at once, so the next construction of this form applies it.
  ''' </summary>
  Private Sub LookAndFeel_StyleChanged(sender As Object, e As EventArgs)
    UIHelper.Settings("UI_Theme") = UserLookAndFeel.Default.SkinName
    UIHelper.Settings.Save()
  End Sub
  ''' <summary>
  ''' The controls assembly is loaded on first use and then cached in _Controls.
  ''' </summary>
  Dim _Controls As System.Reflection.Assembly
  Private ReadOnly Property ctrlRef As System.Reflection.Assembly
    Get
      If _Controls Is Nothing Then _Controls = AppDomain.CurrentDomain.Load("NortaVan.UI.Controls")
      Return _Controls
    End Get
  End Property
  ''' <summary>
  ''' No return type is declared, so the function returns Object. That is either the result of
  ''' BabelLicenseManager.Validate or the exception caught, and callers must test which type they
  ''' got. The more specific Babel exceptions are caught first, but all three handlers return the
  ''' exception instead of rethrowing it.
  ''' </summary>
  Public Function ValidateLicense(lic As ILicense)
    Try

      BabelLicenseManager.RegisterLicenseProvider(GetType(frmBase), New BabelFileLicenseProvider)
	Return BabelLicenseManager.Validate(GetType(frmBase), Me)

    Catch ex As BabelMultipleLicenseException
      Return ex
    Catch ex As BabelLicenseException
      Return ex
    Catch ex As Exception
      Return ex
    End Try
  End Function
  ''' <summary>
  ''' Each Active assignment is a static replacement. It changes the strings shown by that
  ''' DevExpress library for the whole process, not only for this form.
  ''' </summary>
  Public Sub InitializeLocalizers()
    DevExpress.XtraGrid.Localization.GridLocalizer.Active = New oGridLocalizer
    DevExpress.XtraBars.Localization.BarLocalizer.Active = New oBarLocalizer
    DevExpress.XtraEditors.Controls.Localizer.Active = New oEditorsLocalizer
    DevExpress.XtraLayout.Localization.LayoutLocalizer.Active = New oLayoutLocalizer
    DevExpress.XtraNavBar.NavBarLocalizer.Active = New oNavBarLocalizer
    DevExpress.XtraPivotGrid.Localization.PivotGridLocalizer.Active = New oPivotGridLocalizer
    DevExpress.XtraReports.Localization.ReportLocalizer.Active = New oReportsLocalizer
    DevExpress.XtraScheduler.Localization.SchedulerLocalizer.Active = New oSchedulerLocalizer
    DevExpress.XtraWizard.Localization.WizardLocalizer.Active = New oWizardLocalizer
    DevExpress.XtraBars.Docking2010.DocumentManagerLocalizer.Active = New oDocumentManagerLocalizer
  End Sub

  ''' <summary>
  ''' Only containers that pass the PageGroup test are scanned, and their items are read through the
  ''' DocumentGroup base type. Each hosted TileControl gets its normal item appearance from a
  ''' freshly built AppearanceObject.
  ''' </summary>
  Private Sub ChangeTiles()
    For Each container As IContentContainer In WindowsUIView.ContentContainers
      If TypeOf container Is TileContainer Then
        Dim tileGroup = DirectCast(container, TileContainer)
        tileGroup = Nothing
      End If
      If TypeOf container Is PageGroup Then
        For Each doc As Document In DirectCast(container, DocumentGroup).Items
          If TypeOf doc.Control Is DevExpress.XtraEditors.TileControl Then
            Dim ctrl As DevExpress.XtraEditors.TileControl = DirectCast(doc.Control, TileControl)
            ctrl.AppearanceItem.Normal.Assign(GetApperance())
            ctrl = Nothing
          End If
        Next

      End If
    Next


  End Sub

  ''' <summary>
  ''' Back and border colors both take the actions bar element's back color. The fore color falls
  ''' back to the actions bar button's fore color when the element's own fore color is Color.Empty.
  ''' </summary>
  Private Function GetApperance() As AppearanceObject
    Dim tileAppearance As AppearanceObject = New DevExpress.Utils.AppearanceObject()
    Dim metroSkin As Skin = MetroUISkins.GetSkin(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel)
    Dim element As SkinElement = metroSkin(MetroUISkins.SkinActionsBar)
    Dim background As Color = element.Color.GetBackColor()
    Dim fontFamilyName As String = WindowsUIViewPainter.DefaultFont.FontFamily.Name
    With tileAppearance
      .Options.UseBackColor =true
      .Options.UseBorderColor =true
      .BackColor = background
      .BorderColor = background
      .Options.UseForeColor = True
      If element.Color.ForeColor = Color.Empty Then
        .ForeColor = metroSkin(MetroUISkins.SkinActionsBarButton).Color.GetForeColor()
      Else
        .ForeColor = element.Color.ForeColor
      End If
    End With
    Return tileAppearance
  End Function

End Class


''' <summary>
''' The attribute places this action in the "Application" context group with Index 99 and Order 100.
''' </summary>
<DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionGroupAttribute("Application", DevExpress.XtraBars.Docking2010.Views.WindowsUI.ActionType.Context, Index:=99, Order:=100)> _
Public NotInheritable Class MinimizeApplication
  Implements DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainerAction

  Private form As Form
  Private m_Image As System.Drawing.Image = NortaVan.Core.Resources.Images.ButtonImages.Minimize
  Private m_Caption As String = "Ελαχιστοποίηση"
  Private m_Description As String

  Public Sub New(ByVal form As Form)
    Me.form = form
  End Sub
  ''' <summary>
  ''' The action is enabled only while the form is maximized. With a null form, or a window that is
  ''' normal-sized or minimized, it is disabled.
  ''' </summary>
  Private Function CanMinimize(ByVal container As IContentContainer) As Boolean
    Return form IsNot Nothing AndAlso form.WindowState = FormWindowState.Maximized
  End Function
  Private Sub Minimize(ByVal container As IContentContainer)
    form.WindowState = FormWindowState.Minimized
  End Sub

  ''' <summary>
  ''' Each read creates a new DelegateCommand that binds CanMinimize as the can-execute check and
  ''' Minimize as the action.
  ''' </summary>
  Private ReadOnly Property Command As DevExpress.XtraBars.Docking2010.Views.WindowsUI.ICommand(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer) Implements DevExpress.XtraBars.Docking2010.Views.WindowsUI.IUIAction(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer).Command
    Get
      Return New DevExpress.XtraBars.Docking2010.Views.WindowsUI.DelegateCommand(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer)(AddressOf CanMinimize, AddressOf Minimize)
    End Get
  End Property

  Public ReadOnly Property Caption As String Implements DevExpress.XtraBars.Docking2010.Views.WindowsUI.IUIAction.Caption
    Get
      Return m_Caption
    End Get
  End Property

  Public ReadOnly Property Description As String Implements DevExpress.XtraBars.Docking2010.Views.WindowsUI.IUIAction.Description
    Get
      Return m_Description
    End Get
  End Property

  Public ReadOnly Property Image As Image
    Get
      Return Me.m_Image
    End Get
  End Property
End Class
