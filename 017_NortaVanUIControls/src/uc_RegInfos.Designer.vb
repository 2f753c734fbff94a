<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_RegInfos
    Inherits NortaVan.UI.BaseObjects.oXtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ColumnDefinition1 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition2 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition3 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim ColumnDefinition4 As DevExpress.XtraLayout.ColumnDefinition = New DevExpress.XtraLayout.ColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition2 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition3 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition4 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition5 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition6 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition7 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition8 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition9 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition10 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition11 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition12 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Dim RowDefinition13 As DevExpress.XtraLayout.RowDefinition = New DevExpress.XtraLayout.RowDefinition()
        Me.dx_te_Company = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_Company = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_lastname = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_lastname = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_mail = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_email = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_www = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_website = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_phone = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_phone = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_mobile = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_mobile = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_news = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.dx_lci_news1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_btn_register = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_lci_Register = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dx_te_firstname = New DevExpress.XtraEditors.TextEdit()
        Me.dx_lci_firstname = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_Company.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Company, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_lastname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_lastname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_mail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_email, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_www.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_website, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_phone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_phone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_mobile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_mobile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_news, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_news1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_Register, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_te_firstname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dx_lci_firstname, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Appearance.Control.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LayoutControl.Appearance.Control.Options.UseFont = True
        Me.LayoutControl.Appearance.ControlDisabled.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.LayoutControl.Appearance.ControlDisabled.Options.UseFont = True
        Me.LayoutControl.Appearance.ControlFocused.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.LayoutControl.Appearance.ControlFocused.Options.UseFont = True
        Me.LayoutControl.Appearance.ControlReadOnly.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.LayoutControl.Appearance.ControlReadOnly.Options.UseFont = True
        Me.LayoutControl.Controls.Add(Me.dx_te_firstname)
        Me.LayoutControl.Controls.Add(Me.dx_btn_register)
        Me.LayoutControl.Controls.Add(Me.CheckEdit1)
        Me.LayoutControl.Controls.Add(Me.dx_te_mobile)
        Me.LayoutControl.Controls.Add(Me.dx_te_phone)
        Me.LayoutControl.Controls.Add(Me.dx_te_www)
        Me.LayoutControl.Controls.Add(Me.dx_te_mail)
        Me.LayoutControl.Controls.Add(Me.dx_te_lastname)
        Me.LayoutControl.Controls.Add(Me.dx_te_Company)
        Me.LayoutControl.Controls.Add(Me.CheckEdit2)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(900, 268, 600, 500))
        Me.LayoutControl.OptionsCustomizationForm.ShowPropertyGrid = True
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Size = New System.Drawing.Size(824, 497)
        '
        'LayoutControlGroup
        '
        Me.LayoutControlGroup.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LayoutControlGroup.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[Default]
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.dx_lci_Company, Me.dx_lci_lastname, Me.dx_lci_email, Me.dx_lci_website, Me.dx_lci_phone, Me.dx_lci_mobile, Me.dx_lci_news, Me.dx_lci_news1, Me.dx_lci_Register, Me.dx_lci_firstname})
        Me.LayoutControlGroup.LayoutMode = DevExpress.XtraLayout.Utils.LayoutMode.Table
        Me.LayoutControlGroup.Name = "Root"
        Me.LayoutControlGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignWithChildren
        ColumnDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition1.Width = 50.0R
        ColumnDefinition2.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition2.Width = 200.0R
        ColumnDefinition3.SizeType = System.Windows.Forms.SizeType.Absolute
        ColumnDefinition3.Width = 200.0R
        ColumnDefinition4.SizeType = System.Windows.Forms.SizeType.Percent
        ColumnDefinition4.Width = 50.0R
        Me.LayoutControlGroup.OptionsTableLayoutGroup.ColumnDefinitions.AddRange(New DevExpress.XtraLayout.ColumnDefinition() {ColumnDefinition1, ColumnDefinition2, ColumnDefinition3, ColumnDefinition4})
        RowDefinition1.Height = 50.0R
        RowDefinition1.SizeType = System.Windows.Forms.SizeType.Percent
        RowDefinition2.Height = 56.0R
        RowDefinition2.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition3.Height = 56.0R
        RowDefinition3.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition4.Height = 56.0R
        RowDefinition4.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition5.Height = 56.0R
        RowDefinition5.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition6.Height = 56.0R
        RowDefinition6.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition7.Height = 20.0R
        RowDefinition7.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition8.Height = 23.0R
        RowDefinition8.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition9.Height = 23.0R
        RowDefinition9.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition10.Height = 20.0R
        RowDefinition10.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition11.Height = 20.0R
        RowDefinition11.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition12.Height = 41.0R
        RowDefinition12.SizeType = System.Windows.Forms.SizeType.AutoSize
        RowDefinition13.Height = 50.0R
        RowDefinition13.SizeType = System.Windows.Forms.SizeType.Percent
        Me.LayoutControlGroup.OptionsTableLayoutGroup.RowDefinitions.AddRange(New DevExpress.XtraLayout.RowDefinition() {RowDefinition1, RowDefinition2, RowDefinition3, RowDefinition4, RowDefinition5, RowDefinition6, RowDefinition7, RowDefinition8, RowDefinition9, RowDefinition10, RowDefinition11, RowDefinition12, RowDefinition13})
        Me.LayoutControlGroup.Size = New System.Drawing.Size(824, 497)
        '
        'dx_te_Company
        '
        Me.dx_te_Company.Location = New System.Drawing.Point(214, 53)
        Me.dx_te_Company.Name = "dx_te_Company"
        Me.dx_te_Company.Size = New System.Drawing.Size(396, 36)
        Me.dx_te_Company.StyleController = Me.LayoutControl
        Me.dx_te_Company.TabIndex = 4
        '
        'dx_lci_Company
        '
        Me.dx_lci_Company.Control = Me.dx_te_Company
        Me.dx_lci_Company.Location = New System.Drawing.Point(212, 35)
        Me.dx_lci_Company.Name = "dx_lci_Company"
        Me.dx_lci_Company.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Company.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Company.OptionsTableLayoutItem.RowIndex = 1
        Me.dx_lci_Company.Size = New System.Drawing.Size(400, 56)
        Me.dx_lci_Company.Text = "Εταιρεία"
        Me.dx_lci_Company.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_Company.TextSize = New System.Drawing.Size(43, 13)
        '
        'dx_te_lastname
        '
        Me.dx_te_lastname.Location = New System.Drawing.Point(214, 165)
        Me.dx_te_lastname.Name = "dx_te_lastname"
        Me.dx_te_lastname.Size = New System.Drawing.Size(196, 36)
        Me.dx_te_lastname.StyleController = Me.LayoutControl
        Me.dx_te_lastname.TabIndex = 5
        '
        'dx_lci_lastname
        '
        Me.dx_lci_lastname.Control = Me.dx_te_lastname
        Me.dx_lci_lastname.Location = New System.Drawing.Point(212, 147)
        Me.dx_lci_lastname.Name = "dx_lci_lastname"
        Me.dx_lci_lastname.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_lastname.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_lastname.Size = New System.Drawing.Size(200, 56)
        Me.dx_lci_lastname.Text = "Επώνυμο"
        Me.dx_lci_lastname.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_lastname.TextSize = New System.Drawing.Size(49, 13)
        '
        'dx_te_mail
        '
        Me.dx_te_mail.Location = New System.Drawing.Point(214, 221)
        Me.dx_te_mail.Name = "dx_te_mail"
        Me.dx_te_mail.Size = New System.Drawing.Size(396, 36)
        Me.dx_te_mail.StyleController = Me.LayoutControl
        Me.dx_te_mail.TabIndex = 6
        '
        'dx_lci_email
        '
        Me.dx_lci_email.Control = Me.dx_te_mail
        Me.dx_lci_email.Location = New System.Drawing.Point(212, 203)
        Me.dx_lci_email.Name = "dx_lci_email"
        Me.dx_lci_email.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_email.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_email.OptionsTableLayoutItem.RowIndex = 4
        Me.dx_lci_email.Size = New System.Drawing.Size(400, 56)
        Me.dx_lci_email.Text = "e-mail"
        Me.dx_lci_email.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_email.TextSize = New System.Drawing.Size(31, 13)
        '
        'dx_te_www
        '
        Me.dx_te_www.Location = New System.Drawing.Point(214, 109)
        Me.dx_te_www.Name = "dx_te_www"
        Me.dx_te_www.Size = New System.Drawing.Size(396, 36)
        Me.dx_te_www.StyleController = Me.LayoutControl
        Me.dx_te_www.TabIndex = 7
        '
        'dx_lci_website
        '
        Me.dx_lci_website.Control = Me.dx_te_www
        Me.dx_lci_website.Location = New System.Drawing.Point(212, 91)
        Me.dx_lci_website.Name = "dx_lci_website"
        Me.dx_lci_website.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_website.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_website.OptionsTableLayoutItem.RowIndex = 2
        Me.dx_lci_website.Size = New System.Drawing.Size(400, 56)
        Me.dx_lci_website.Text = "Web Site"
        Me.dx_lci_website.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_website.TextSize = New System.Drawing.Size(46, 13)
        '
        'dx_te_phone
        '
        Me.dx_te_phone.Location = New System.Drawing.Point(214, 277)
        Me.dx_te_phone.Name = "dx_te_phone"
        Me.dx_te_phone.Size = New System.Drawing.Size(196, 36)
        Me.dx_te_phone.StyleController = Me.LayoutControl
        Me.dx_te_phone.TabIndex = 9
        '
        'dx_lci_phone
        '
        Me.dx_lci_phone.Control = Me.dx_te_phone
        Me.dx_lci_phone.Location = New System.Drawing.Point(212, 259)
        Me.dx_lci_phone.Name = "dx_lci_phone"
        Me.dx_lci_phone.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_phone.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_phone.Size = New System.Drawing.Size(200, 56)
        Me.dx_lci_phone.Text = "Τηλέφωνο"
        Me.dx_lci_phone.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_phone.TextSize = New System.Drawing.Size(53, 13)
        '
        'dx_te_mobile
        '
        Me.dx_te_mobile.Location = New System.Drawing.Point(414, 277)
        Me.dx_te_mobile.Name = "dx_te_mobile"
        Me.dx_te_mobile.Size = New System.Drawing.Size(196, 36)
        Me.dx_te_mobile.StyleController = Me.LayoutControl
        Me.dx_te_mobile.TabIndex = 10
        '
        'dx_lci_mobile
        '
        Me.dx_lci_mobile.Control = Me.dx_te_mobile
        Me.dx_lci_mobile.Location = New System.Drawing.Point(412, 259)
        Me.dx_lci_mobile.Name = "dx_lci_mobile"
        Me.dx_lci_mobile.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_mobile.OptionsTableLayoutItem.RowIndex = 5
        Me.dx_lci_mobile.Size = New System.Drawing.Size(200, 56)
        Me.dx_lci_mobile.Text = "Κινητό"
        Me.dx_lci_mobile.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_mobile.TextSize = New System.Drawing.Size(34, 13)
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(249, 337)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = ""
        Me.CheckEdit1.Size = New System.Drawing.Size(361, 19)
        Me.CheckEdit1.StyleController = Me.LayoutControl
        Me.CheckEdit1.TabIndex = 11
        '
        'dx_lci_news
        '
        Me.dx_lci_news.Control = Me.CheckEdit1
        Me.dx_lci_news.Location = New System.Drawing.Point(212, 335)
        Me.dx_lci_news.Name = "dx_lci_news"
        Me.dx_lci_news.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_news.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_news.OptionsTableLayoutItem.RowIndex = 7
        Me.dx_lci_news.Size = New System.Drawing.Size(400, 23)
        Me.dx_lci_news.Text = "e-mail"
        Me.dx_lci_news.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_news.TextSize = New System.Drawing.Size(31, 13)
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(240, 360)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Caption = ""
        Me.CheckEdit2.Size = New System.Drawing.Size(170, 19)
        Me.CheckEdit2.StyleController = Me.LayoutControl
        Me.CheckEdit2.TabIndex = 11
        '
        'dx_lci_news1
        '
        Me.dx_lci_news1.Control = Me.CheckEdit2
        Me.dx_lci_news1.CustomizationFormText = "Ενημερώσεις μέσω ηλεκτρονικού ταχυδρομείου ?"
        Me.dx_lci_news1.Location = New System.Drawing.Point(212, 358)
        Me.dx_lci_news1.Name = "dx_lci_news1"
        Me.dx_lci_news1.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_news1.OptionsTableLayoutItem.RowIndex = 8
        Me.dx_lci_news1.Size = New System.Drawing.Size(200, 23)
        Me.dx_lci_news1.Text = "SMS"
        Me.dx_lci_news1.TextLocation = DevExpress.Utils.Locations.Left
        Me.dx_lci_news1.TextSize = New System.Drawing.Size(22, 13)
        '
        'dx_btn_register
        '
        Me.dx_btn_register.Location = New System.Drawing.Point(214, 423)
        Me.dx_btn_register.Name = "dx_btn_register"
        Me.dx_btn_register.Size = New System.Drawing.Size(396, 37)
        Me.dx_btn_register.StyleController = Me.LayoutControl
        Me.dx_btn_register.TabIndex = 12
        Me.dx_btn_register.Text = "Εγγραφή"
        '
        'dx_lci_Register
        '
        Me.dx_lci_Register.Control = Me.dx_btn_register
        Me.dx_lci_Register.Location = New System.Drawing.Point(212, 421)
        Me.dx_lci_Register.Name = "dx_lci_Register"
        Me.dx_lci_Register.OptionsTableLayoutItem.ColumnIndex = 1
        Me.dx_lci_Register.OptionsTableLayoutItem.ColumnSpan = 2
        Me.dx_lci_Register.OptionsTableLayoutItem.RowIndex = 11
        Me.dx_lci_Register.Size = New System.Drawing.Size(400, 41)
        Me.dx_lci_Register.TextSize = New System.Drawing.Size(0, 0)
        Me.dx_lci_Register.TextVisible = False
        '
        'dx_te_firstname
        '
        Me.dx_te_firstname.Location = New System.Drawing.Point(414, 165)
        Me.dx_te_firstname.Name = "dx_te_firstname"
        Me.dx_te_firstname.Size = New System.Drawing.Size(196, 36)
        Me.dx_te_firstname.StyleController = Me.LayoutControl
        Me.dx_te_firstname.TabIndex = 13
        '
        'dx_lci_firstname
        '
        Me.dx_lci_firstname.Control = Me.dx_te_firstname
        Me.dx_lci_firstname.Location = New System.Drawing.Point(412, 147)
        Me.dx_lci_firstname.Name = "dx_lci_firstname"
        Me.dx_lci_firstname.OptionsTableLayoutItem.ColumnIndex = 2
        Me.dx_lci_firstname.OptionsTableLayoutItem.RowIndex = 3
        Me.dx_lci_firstname.Size = New System.Drawing.Size(200, 56)
        Me.dx_lci_firstname.Text = "Ονομα"
        Me.dx_lci_firstname.TextLocation = DevExpress.Utils.Locations.Top
        Me.dx_lci_firstname.TextSize = New System.Drawing.Size(36, 13)
        '
        'uc_RegInfos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_RegInfos"
        Me.Size = New System.Drawing.Size(824, 497)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_Company.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Company, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_lastname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_lastname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_mail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_email, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_www.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_website, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_phone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_phone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_mobile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_mobile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_news, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_news1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_Register, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_te_firstname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dx_lci_firstname, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_te_mobile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_phone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_www As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_mail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_lastname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_te_Company As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_lci_Company As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_lastname As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_email As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_website As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_phone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_mobile As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_news As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_btn_register As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dx_lci_news1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_lci_Register As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dx_te_firstname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dx_lci_firstname As DevExpress.XtraLayout.LayoutControlItem
End Class
