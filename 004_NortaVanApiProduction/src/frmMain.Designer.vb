<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim WindowsUIButtonImageOptions1 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions2 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Dim WindowsUIButtonImageOptions3 As DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions = New DevExpress.XtraBars.Docking2010.WindowsUIButtonImageOptions()
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.dx_label_port = New System.Windows.Forms.Label()
        Me.dx_label_server = New System.Windows.Forms.Label()
        Me.dx_label_database = New System.Windows.Forms.Label()
        Me.DocumentManager = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.SvgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.View = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView(Me.components)
        Me.GroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.txt_Port = New System.Windows.Forms.TextBox()
        Me.txt_Database = New System.Windows.Forms.TextBox()
        Me.txt_Server = New System.Windows.Forms.TextBox()
        Me.dx_page_dashboard = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me.components)
        Me.dx_doc_dashboard = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me.components)
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl.SuspendLayout()
        CType(Me.dx_page_dashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_doc_dashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Visible = True
        '
        'dx_label_port
        '
        Me.dx_label_port.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dx_label_port.AutoSize = True
        Me.dx_label_port.Location = New System.Drawing.Point(844, 107)
        Me.dx_label_port.Name = "dx_label_port"
        Me.dx_label_port.Size = New System.Drawing.Size(36, 13)
        Me.dx_label_port.TabIndex = 7
        Me.dx_label_port.Text = "Θύρα"
        '
        'dx_label_server
        '
        Me.dx_label_server.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dx_label_server.AutoSize = True
        Me.dx_label_server.Location = New System.Drawing.Point(806, 58)
        Me.dx_label_server.Name = "dx_label_server"
        Me.dx_label_server.Size = New System.Drawing.Size(71, 13)
        Me.dx_label_server.TabIndex = 11
        Me.dx_label_server.Text = "Διακομιστής"
        '
        'dx_label_database
        '
        Me.dx_label_database.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dx_label_database.AutoSize = True
        Me.dx_label_database.Location = New System.Drawing.Point(780, 83)
        Me.dx_label_database.Name = "dx_label_database"
        Me.dx_label_database.Size = New System.Drawing.Size(97, 13)
        Me.dx_label_database.TabIndex = 9
        Me.dx_label_database.Text = "Βάση δεδομένων"
        '
        'DocumentManager
        '
        Me.DocumentManager.ContainerControl = Me
        Me.DocumentManager.Images = Me.SvgImageCollection
        Me.DocumentManager.View = Me.View
        Me.DocumentManager.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.View})
        '
        'SvgImageCollection
        '
        Me.SvgImageCollection.Add("gettingstarted", "image://svgimages/outlook inspired/gettingstarted.svg")
        Me.SvgImageCollection.Add("stop", "image://svgimages/arrows/stop.svg")
        '
        'View
        '
        Me.View.Caption = "Ultra Web Service"
        Me.View.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.dx_page_dashboard})
        Me.View.Documents.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseDocument() {Me.dx_doc_dashboard})
        Me.View.UseLoadingIndicator = DevExpress.Utils.DefaultBoolean.[False]
        Me.View.UseSplashScreen = DevExpress.Utils.DefaultBoolean.[False]
        '
        'GroupControl
        '
        Me.GroupControl.ContentImageAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.GroupControl.Controls.Add(Me.dx_label_port)
        Me.GroupControl.Controls.Add(Me.txt_Port)
        Me.GroupControl.Controls.Add(Me.dx_label_server)
        Me.GroupControl.Controls.Add(Me.txt_Database)
        Me.GroupControl.Controls.Add(Me.txt_Server)
        Me.GroupControl.Controls.Add(Me.dx_label_database)
        ButtonImageOptions1.SvgImage = CType(resources.GetObject("ButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.GroupControl.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Save", True, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl.GroupStyle = DevExpress.Utils.GroupStyle.Card
        Me.GroupControl.Location = New System.Drawing.Point(0, 484)
        Me.GroupControl.Name = "GroupControl"
        Me.GroupControl.Size = New System.Drawing.Size(1118, 133)
        Me.GroupControl.TabIndex = 12
        Me.GroupControl.Text = "ΠΑΡΑΜΕΤΡΟΙ ΣΥΝΔΕΣΗΣ"
        '
        'txt_Port
        '
        Me.txt_Port.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Port.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Port", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txt_Port.Location = New System.Drawing.Point(882, 99)
        Me.txt_Port.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_Port.Name = "txt_Port"
        Me.txt_Port.Size = New System.Drawing.Size(87, 22)
        Me.txt_Port.TabIndex = 1
        Me.txt_Port.TabStop = False
        Me.txt_Port.Text = My.MySettings.Default.Port
        '
        'txt_Database
        '
        Me.txt_Database.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Database.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Database", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txt_Database.Location = New System.Drawing.Point(882, 74)
        Me.txt_Database.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_Database.Name = "txt_Database"
        Me.txt_Database.Size = New System.Drawing.Size(225, 22)
        Me.txt_Database.TabIndex = 8
        Me.txt_Database.TabStop = False
        Me.txt_Database.Text = My.MySettings.Default.Database
        '
        'txt_Server
        '
        Me.txt_Server.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Server.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Server", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txt_Server.Location = New System.Drawing.Point(882, 49)
        Me.txt_Server.Margin = New System.Windows.Forms.Padding(2)
        Me.txt_Server.Name = "txt_Server"
        Me.txt_Server.Size = New System.Drawing.Size(225, 22)
        Me.txt_Server.TabIndex = 10
        Me.txt_Server.TabStop = False
        Me.txt_Server.Text = My.MySettings.Default.Server
        '
        'dx_page_dashboard
        '
        WindowsUIButtonImageOptions3.SvgImage = CType(resources.GetObject("WindowsUIButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.dx_page_dashboard.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Αιτήσεις", True, WindowsUIButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, False, True, Nothing, 1, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Απαντήσεις", True, WindowsUIButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, False, True, Nothing, 2, False), New DevExpress.XtraBars.Docking2010.WindowsUIButton("Start", True, WindowsUIButtonImageOptions3, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", -1, True, Nothing, True, False, True, Nothing, 0, False)})
        Me.dx_page_dashboard.Caption = "Ultra Web Service"
        Me.dx_page_dashboard.Name = "dx_page_dashboard"
        Me.dx_page_dashboard.Subtitle = "Πίνακας ελέγχου"
        '
        'dx_doc_dashboard
        '
        Me.dx_doc_dashboard.Caption = "Πίνακας ελέγχου"
        Me.dx_doc_dashboard.ControlName = "Dashboard"
        Me.dx_doc_dashboard.ControlTypeName = Nothing
        Me.dx_doc_dashboard.ExcludeFromSearch = True
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1118, 617)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.IconOptions.SvgImage = CType(resources.GetObject("frmMain.IconOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.LookAndFeel.SkinName = "Metropolis Dark"
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmMain"
        Me.Text = "Δεδομένα παραγωγής"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DocumentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl.ResumeLayout(False)
        Me.GroupControl.PerformLayout()
        CType(Me.dx_page_dashboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_doc_dashboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_Port As TextBox
    Friend WithEvents NotifyIcon As NotifyIcon
    Friend WithEvents dx_label_port As Windows.Forms.Label
    Friend WithEvents ImageCollection As DevExpress.Utils.ImageCollection
    Friend WithEvents dx_label_database As Windows.Forms.Label
    Friend WithEvents txt_Database As TextBox
    Friend WithEvents dx_label_server As Windows.Forms.Label
    Friend WithEvents txt_Server As TextBox
    Friend WithEvents DocumentManager As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents View As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView
    Friend WithEvents SvgImageCollection As DevExpress.Utils.SvgImageCollection
    Friend WithEvents dx_doc_dashboard As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents dx_page_dashboard As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents GroupControl As DevExpress.XtraEditors.GroupControl
End Class
