Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.WizardControl = New DevExpress.XtraWizard.WizardControl()
        Me.dx_wp_Welcome = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.dx_wp_Connection = New DevExpress.XtraWizard.WizardPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dx_tgsw_CleanBefore = New DevExpress.XtraEditors.ToggleSwitch()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dx_ccbe_Years = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Cbo_Target = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Cbo_Source = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Text_Password = New DevExpress.XtraEditors.TextEdit()
        Me.Text_UserName = New DevExpress.XtraEditors.TextEdit()
        Me.Option_Authentication = New DevExpress.XtraEditors.RadioGroup()
        Me.Cbo_ServerNames = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToggleSwitch1 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dx_wp_Completion = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.dx_wp_Tables = New DevExpress.XtraWizard.WizardPage()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dx_clb_Options = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.dx_svgic_Action = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.dx_svgic_TableCategories = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.dx_svgic_Status = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl.SuspendLayout()
        Me.dx_wp_Connection.SuspendLayout()
        CType(Me.dx_tgsw_CleanBefore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_ccbe_Years.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_Target.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_Source.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text_Password.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text_UserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option_Authentication.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_ServerNames.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dx_wp_Tables.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_clb_Options, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_svgic_Action, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_svgic_TableCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_svgic_Status, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl
        '
        Me.WizardControl.Appearance.ExteriorPage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WizardControl.Appearance.ExteriorPage.Options.UseFont = True
        Me.WizardControl.Appearance.Page.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WizardControl.Appearance.Page.Options.UseFont = True
        Me.WizardControl.Appearance.PageTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WizardControl.Appearance.PageTitle.Options.UseFont = True
        Me.WizardControl.CancelText = "Ακυρο"
        Me.WizardControl.Controls.Add(Me.dx_wp_Welcome)
        Me.WizardControl.Controls.Add(Me.dx_wp_Connection)
        Me.WizardControl.Controls.Add(Me.dx_wp_Completion)
        Me.WizardControl.Controls.Add(Me.dx_wp_Tables)
        Me.WizardControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl.FinishText = "&Τέλος"
        Me.WizardControl.HelpText = "Βοήθεια"
        Me.WizardControl.HelpVisible = True
        Me.WizardControl.Name = "WizardControl"
        Me.WizardControl.NextText = "Επόμενο >"
        Me.WizardControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.dx_wp_Welcome, Me.dx_wp_Connection, Me.dx_wp_Tables, Me.dx_wp_Completion})
        Me.WizardControl.PreviousText = "< Προηγούμενο"
        Me.WizardControl.Size = New System.Drawing.Size(948, 618)
        Me.WizardControl.Text = ""
        '
        'dx_wp_Welcome
        '
        Me.dx_wp_Welcome.IntroductionText = resources.GetString("dx_wp_Welcome.IntroductionText")
        Me.dx_wp_Welcome.Name = "dx_wp_Welcome"
        Me.dx_wp_Welcome.ProceedText = "Κάντε κλίκ στο ""Επόμενο "" για να συνεχίσετε"
        Me.dx_wp_Welcome.Size = New System.Drawing.Size(731, 486)
        Me.dx_wp_Welcome.Text = "Μεταφορά δεδομένων"
        '
        'dx_wp_Connection
        '
        Me.dx_wp_Connection.Controls.Add(Me.Label10)
        Me.dx_wp_Connection.Controls.Add(Me.dx_tgsw_CleanBefore)
        Me.dx_wp_Connection.Controls.Add(Me.Label9)
        Me.dx_wp_Connection.Controls.Add(Me.dx_ccbe_Years)
        Me.dx_wp_Connection.Controls.Add(Me.Label8)
        Me.dx_wp_Connection.Controls.Add(Me.Label7)
        Me.dx_wp_Connection.Controls.Add(Me.Label6)
        Me.dx_wp_Connection.Controls.Add(Me.Label5)
        Me.dx_wp_Connection.Controls.Add(Me.Label4)
        Me.dx_wp_Connection.Controls.Add(Me.Cbo_Target)
        Me.dx_wp_Connection.Controls.Add(Me.Cbo_Source)
        Me.dx_wp_Connection.Controls.Add(Me.Text_Password)
        Me.dx_wp_Connection.Controls.Add(Me.Text_UserName)
        Me.dx_wp_Connection.Controls.Add(Me.Option_Authentication)
        Me.dx_wp_Connection.Controls.Add(Me.Cbo_ServerNames)
        Me.dx_wp_Connection.Controls.Add(Me.Label3)
        Me.dx_wp_Connection.Controls.Add(Me.TextEdit1)
        Me.dx_wp_Connection.Controls.Add(Me.Label2)
        Me.dx_wp_Connection.Controls.Add(Me.ToggleSwitch1)
        Me.dx_wp_Connection.Controls.Add(Me.Label1)
        Me.dx_wp_Connection.DescriptionText = "Στο σημείο αυτό πληκτρολογήστε τα στοιχεία της σύνδεσης"
        Me.dx_wp_Connection.Name = "dx_wp_Connection"
        Me.dx_wp_Connection.Size = New System.Drawing.Size(916, 475)
        Me.dx_wp_Connection.Text = "Σύνδεση"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(302, 361)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Καθαρισμός"
        '
        'dx_tgsw_CleanBefore
        '
        Me.dx_tgsw_CleanBefore.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "CleanBefore", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_tgsw_CleanBefore.EditValue = My.MySettings.Default.CleanBefore
        Me.dx_tgsw_CleanBefore.Location = New System.Drawing.Point(400, 356)
        Me.dx_tgsw_CleanBefore.Name = "dx_tgsw_CleanBefore"
        Me.dx_tgsw_CleanBefore.Properties.OffText = "Off"
        Me.dx_tgsw_CleanBefore.Properties.OnText = "On"
        Me.dx_tgsw_CleanBefore.Size = New System.Drawing.Size(95, 24)
        Me.dx_tgsw_CleanBefore.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(302, 306)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Ετη"
        '
        'dx_ccbe_Years
        '
        Me.dx_ccbe_Years.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Years", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.dx_ccbe_Years.EditValue = My.MySettings.Default.Years
        Me.dx_ccbe_Years.Location = New System.Drawing.Point(400, 303)
        Me.dx_ccbe_Years.Name = "dx_ccbe_Years"
        Me.dx_ccbe_Years.Properties.Appearance.Options.UseTextOptions = True
        Me.dx_ccbe_Years.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.dx_ccbe_Years.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dx_ccbe_Years.Size = New System.Drawing.Size(209, 20)
        Me.dx_ccbe_Years.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(302, 249)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 20)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Τελική βάση"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(302, 223)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 20)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Αρχική βάση"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(302, 197)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 20)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Κωδικός"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(302, 171)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 20)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Ονομα χρήστη"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(302, 145)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 20)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Ασφάλεια"
        '
        'Cbo_Target
        '
        Me.Cbo_Target.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_Target.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Target", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Cbo_Target.EditValue = My.MySettings.Default.Target
        Me.Cbo_Target.Location = New System.Drawing.Point(400, 246)
        Me.Cbo_Target.Name = "Cbo_Target"
        Me.Cbo_Target.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Cbo_Target.Size = New System.Drawing.Size(210, 20)
        Me.Cbo_Target.TabIndex = 19
        '
        'Cbo_Source
        '
        Me.Cbo_Source.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_Source.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Source", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Cbo_Source.EditValue = My.MySettings.Default.Source
        Me.Cbo_Source.Location = New System.Drawing.Point(401, 220)
        Me.Cbo_Source.Name = "Cbo_Source"
        Me.Cbo_Source.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Cbo_Source.Size = New System.Drawing.Size(209, 20)
        Me.Cbo_Source.TabIndex = 18
        '
        'Text_Password
        '
        Me.Text_Password.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_Password.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Password", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Text_Password.EditValue = My.MySettings.Default.Password
        Me.Text_Password.Location = New System.Drawing.Point(401, 194)
        Me.Text_Password.Name = "Text_Password"
        Me.Text_Password.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Text_Password.Properties.Appearance.Options.UseFont = True
        Me.Text_Password.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Text_Password.Size = New System.Drawing.Size(209, 20)
        Me.Text_Password.TabIndex = 17
        '
        'Text_UserName
        '
        Me.Text_UserName.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "UserName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Text_UserName.EditValue = My.MySettings.Default.UserName
        Me.Text_UserName.Location = New System.Drawing.Point(401, 168)
        Me.Text_UserName.Name = "Text_UserName"
        Me.Text_UserName.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Text_UserName.Properties.Appearance.Options.UseFont = True
        Me.Text_UserName.Size = New System.Drawing.Size(209, 20)
        Me.Text_UserName.TabIndex = 16
        '
        'Option_Authentication
        '
        Me.Option_Authentication.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Localy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Option_Authentication.EditValue = My.MySettings.Default.Localy
        Me.Option_Authentication.Location = New System.Drawing.Point(401, 132)
        Me.Option_Authentication.Name = "Option_Authentication"
        Me.Option_Authentication.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Option_Authentication.Properties.Appearance.Options.UseFont = True
        Me.Option_Authentication.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Αυτόματα"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Ονομα χρήστη")})
        Me.Option_Authentication.Size = New System.Drawing.Size(209, 30)
        Me.Option_Authentication.TabIndex = 15
        '
        'Cbo_ServerNames
        '
        Me.Cbo_ServerNames.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_ServerNames.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "Server", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Cbo_ServerNames.EditValue = My.MySettings.Default.Server
        Me.Cbo_ServerNames.Location = New System.Drawing.Point(401, 106)
        Me.Cbo_ServerNames.Name = "Cbo_ServerNames"
        Me.Cbo_ServerNames.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cbo_ServerNames.Properties.Appearance.Options.UseFont = True
        Me.Cbo_ServerNames.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo)})
        Me.Cbo_ServerNames.Size = New System.Drawing.Size(209, 20)
        Me.Cbo_ServerNames.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(302, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 20)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Διακομιστής"
        '
        'TextEdit1
        '
        Me.TextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "SampleID", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextEdit1.EditValue = My.MySettings.Default.SampleID
        Me.TextEdit1.Location = New System.Drawing.Point(400, 329)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEdit1.Properties.Mask.EditMask = "n0"
        Me.TextEdit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit1.Size = New System.Drawing.Size(69, 20)
        Me.TextEdit1.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(302, 332)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Πελάτης"
        '
        'ToggleSwitch1
        '
        Me.ToggleSwitch1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", My.MySettings.Default, "ApplyDefaults", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ToggleSwitch1.EditValue = My.MySettings.Default.ApplyDefaults
        Me.ToggleSwitch1.Location = New System.Drawing.Point(400, 272)
        Me.ToggleSwitch1.Name = "ToggleSwitch1"
        Me.ToggleSwitch1.Properties.OffText = "Off"
        Me.ToggleSwitch1.Properties.OnText = "On"
        Me.ToggleSwitch1.Size = New System.Drawing.Size(95, 24)
        Me.ToggleSwitch1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(302, 278)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Προεπιλογές"
        '
        'dx_wp_Completion
        '
        Me.dx_wp_Completion.AllowBack = False
        Me.dx_wp_Completion.AllowCancel = False
        Me.dx_wp_Completion.FinishText = "Η διαδικασία ολοκληρώθηκε με επιτυχία"
        Me.dx_wp_Completion.Name = "dx_wp_Completion"
        Me.dx_wp_Completion.ProceedText = "Κάντε κλίκ στο κουμπί ""Τέλος"" για να ολοκληρώσετε την εργασία"
        Me.dx_wp_Completion.Size = New System.Drawing.Size(731, 486)
        Me.dx_wp_Completion.Text = "Ολοκλήρωση διαδικασίας"
        '
        'dx_wp_Tables
        '
        Me.dx_wp_Tables.Controls.Add(Me.GridControl)
        Me.dx_wp_Tables.Controls.Add(Me.dx_clb_Options)
        Me.dx_wp_Tables.DescriptionText = "Στον παρακάτω πίνακα εμφανίζονται οι πίνακες της βάσης δεδομένων προς μεταφορά ." &
    " Επιλέξτε ποιές ομάδες θέλετε να μεταφέρετε κάνοντας κλίκ στις παρακάτω επιλογές"
        Me.dx_wp_Tables.Name = "dx_wp_Tables"
        Me.dx_wp_Tables.Size = New System.Drawing.Size(916, 475)
        Me.dx_wp_Tables.Text = "Πίνακες δεδομένων"
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(0, 30)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(916, 445)
        Me.GridControl.TabIndex = 0
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsCustomization.AllowColumnMoving = False
        Me.GridView.OptionsCustomization.AllowColumnResizing = False
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsCustomization.AllowMergedGrouping = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView.OptionsCustomization.AllowSort = False
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsMenu.DialogFormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.[Default]
        Me.GridView.OptionsMenu.EnableColumnMenu = False
        Me.GridView.OptionsMenu.EnableFooterMenu = False
        Me.GridView.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridView.OptionsMenu.ShowAddNewSummaryItem = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsMenu.ShowAutoFilterRowItem = False
        Me.GridView.OptionsMenu.ShowDateTimeGroupIntervalItems = False
        Me.GridView.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.GridView.OptionsMenu.ShowSplitItem = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsView.ShowFooter = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.RowHeight = 29
        '
        'dx_clb_Options
        '
        Me.dx_clb_Options.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.dx_clb_Options.Appearance.Options.UseFont = True
        Me.dx_clb_Options.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dx_clb_Options.Dock = System.Windows.Forms.DockStyle.Top
        Me.dx_clb_Options.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("1", "Υποδομή"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("2", "Πελατολόγιο"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("3", "Κινήσεις")})
        Me.dx_clb_Options.Location = New System.Drawing.Point(0, 0)
        Me.dx_clb_Options.MultiColumn = True
        Me.dx_clb_Options.Name = "dx_clb_Options"
        Me.dx_clb_Options.Padding = New System.Windows.Forms.Padding(40)
        Me.dx_clb_Options.Size = New System.Drawing.Size(916, 30)
        Me.dx_clb_Options.TabIndex = 6
        '
        'dx_svgic_Action
        '
        Me.dx_svgic_Action.Add("actions_forbid", "image://svgimages/icon builder/actions_forbid.svg")
        Me.dx_svgic_Action.Add("adddatasource", "image://svgimages/spreadsheet/adddatasource.svg")
        '
        'dx_svgic_TableCategories
        '
        Me.dx_svgic_TableCategories.Add("actions_question", "image://svgimages/icon builder/actions_question.svg")
        Me.dx_svgic_TableCategories.Add("properties", "image://svgimages/setup/properties.svg")
        Me.dx_svgic_TableCategories.Add("customers", "image://svgimages/outlook inspired/customers.svg")
        Me.dx_svgic_TableCategories.Add("appointmentreminder", "image://svgimages/scheduling/appointmentreminder.svg")
        Me.dx_svgic_TableCategories.Add("shopping_box", "image://svgimages/icon builder/shopping_box.svg")
        Me.dx_svgic_TableCategories.Add("singlepageview", "image://svgimages/pdf viewer/singlepageview.svg")
        '
        'dx_svgic_Status
        '
        Me.dx_svgic_Status.Add("notstarted", "image://svgimages/outlook inspired/notstarted.svg")
        Me.dx_svgic_Status.Add("del", "image://svgimages/diagramicons/del.svg")
        Me.dx_svgic_Status.Add("export", "image://svgimages/export/export.svg")
        Me.dx_svgic_Status.Add("actions_forbid", "image://svgimages/icon builder/actions_forbid.svg")
        Me.dx_svgic_Status.Add("import", "image://svgimages/scheduling/import.svg")
        Me.dx_svgic_Status.Add("save", "image://svgimages/save/save.svg")
        Me.dx_svgic_Status.Add("warning", "image://svgimages/status/warning.svg")
        Me.dx_svgic_Status.Add("actions_check", "image://svgimages/icon builder/actions_check.svg")
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 618)
        Me.Controls.Add(Me.WizardControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.SvgImage = CType(resources.GetObject("frmMain.IconOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(982, 684)
        Me.MdiChildCaptionFormatString = ""
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(982, 684)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Μεταφορά δεδομένων"
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl.ResumeLayout(False)
        Me.dx_wp_Connection.ResumeLayout(False)
        Me.dx_wp_Connection.PerformLayout()
        CType(Me.dx_tgsw_CleanBefore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_ccbe_Years.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_Target.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_Source.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text_Password.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text_UserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option_Authentication.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_ServerNames.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dx_wp_Tables.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_clb_Options, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_svgic_Action, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_svgic_TableCategories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_svgic_Status, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl As DevExpress.XtraWizard.WizardControl
    Friend WithEvents dx_wp_Welcome As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents dx_wp_Connection As DevExpress.XtraWizard.WizardPage
    Friend WithEvents dx_wp_Completion As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents dx_wp_Tables As DevExpress.XtraWizard.WizardPage
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dx_svgic_Action As DevExpress.Utils.SvgImageCollection
    Friend WithEvents dx_svgic_TableCategories As DevExpress.Utils.SvgImageCollection
    Friend WithEvents dx_clb_Options As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents dx_svgic_Status As DevExpress.Utils.SvgImageCollection
    Friend WithEvents ToggleSwitch1 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents Label1 As Label
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Cbo_Target As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Cbo_Source As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Text_Password As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text_UserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Option_Authentication As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Cbo_ServerNames As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label3 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents dx_ccbe_Years As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents Label10 As Label
    Friend WithEvents dx_tgsw_CleanBefore As DevExpress.XtraEditors.ToggleSwitch
End Class
