<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_dbConnection
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Cbo_Database = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Cbo_Source = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Text_Password = New DevExpress.XtraEditors.TextEdit()
        Me.Text_UserName = New DevExpress.XtraEditors.TextEdit()
        Me.Option_Authentication = New DevExpress.XtraEditors.RadioGroup()
        Me.Cbo_ServerNames = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.dx_btn_Check = New DevExpress.XtraEditors.SimpleButton()
        Me.dx_btn_Save = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.Cbo_Database.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_Source.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text_Password.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Text_UserName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Option_Authentication.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_ServerNames.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        'Label8
        Me.Label8.Location = New System.Drawing.Point(14, 182)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 20)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Τελική βάση"
        'Label7
        Me.Label7.Location = New System.Drawing.Point(14, 156)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 20)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "Αρχική βάση"
        'Label6
        Me.Label6.Location = New System.Drawing.Point(14, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 20)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Κωδικός"
        'Label5
        Me.Label5.Location = New System.Drawing.Point(14, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 20)
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "Ονομα χρήστη"
        'Label4
        Me.Label4.Location = New System.Drawing.Point(14, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(95, 20)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Ασφάλεια"
        'Cbo_Database
        Me.Cbo_Database.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_Database.Location = New System.Drawing.Point(112, 179)
        Me.Cbo_Database.Name = "Cbo_Database"
        Me.Cbo_Database.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Cbo_Database.Size = New System.Drawing.Size(318, 20)
        Me.Cbo_Database.TabIndex = 37
        'Cbo_Source
        Me.Cbo_Source.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_Source.Location = New System.Drawing.Point(113, 153)
        Me.Cbo_Source.Name = "Cbo_Source"
        Me.Cbo_Source.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Cbo_Source.Size = New System.Drawing.Size(317, 20)
        Me.Cbo_Source.TabIndex = 36
        'Text_Password
        Me.Text_Password.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_Password.Location = New System.Drawing.Point(113, 127)
        Me.Text_Password.Name = "Text_Password"
        Me.Text_Password.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Text_Password.Properties.Appearance.Options.UseFont = True
        Me.Text_Password.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Text_Password.Size = New System.Drawing.Size(317, 20)
        Me.Text_Password.TabIndex = 35
        'Text_UserName
        Me.Text_UserName.Location = New System.Drawing.Point(113, 101)
        Me.Text_UserName.Name = "Text_UserName"
        Me.Text_UserName.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Text_UserName.Properties.Appearance.Options.UseFont = True
        Me.Text_UserName.Size = New System.Drawing.Size(317, 20)
        Me.Text_UserName.TabIndex = 34
        'Option_Authentication
        Me.Option_Authentication.Location = New System.Drawing.Point(113, 65)
        Me.Option_Authentication.Name = "Option_Authentication"
        Me.Option_Authentication.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Option_Authentication.Properties.Appearance.Options.UseFont = True
        Me.Option_Authentication.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Αυτόματα"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Ονομα χρήστη")})
        Me.Option_Authentication.Size = New System.Drawing.Size(208, 30)
        Me.Option_Authentication.TabIndex = 33
        'Cbo_ServerNames
        Me.Cbo_ServerNames.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cbo_ServerNames.Location = New System.Drawing.Point(113, 39)
        Me.Cbo_ServerNames.Name = "Cbo_ServerNames"
        Me.Cbo_ServerNames.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cbo_ServerNames.Properties.Appearance.Options.UseFont = True
        Me.Cbo_ServerNames.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.Cbo_ServerNames.Size = New System.Drawing.Size(317, 20)
        Me.Cbo_ServerNames.TabIndex = 32
        'Label3
        Me.Label3.Location = New System.Drawing.Point(14, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 20)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Διακομιστής"
        'PanelControl1
        Me.PanelControl1.Controls.Add(Me.dx_btn_Save)
        Me.PanelControl1.Controls.Add(Me.dx_btn_Check)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 211)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(449, 58)
        Me.PanelControl1.TabIndex = 43
        'GroupControl1
        Me.GroupControl1.Controls.Add(Me.Text_UserName)
        Me.GroupControl1.Controls.Add(Me.Label3)
        Me.GroupControl1.Controls.Add(Me.Label8)
        Me.GroupControl1.Controls.Add(Me.Cbo_Database)
        Me.GroupControl1.Controls.Add(Me.Cbo_Source)
        Me.GroupControl1.Controls.Add(Me.Label7)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Controls.Add(Me.Cbo_ServerNames)
        Me.GroupControl1.Controls.Add(Me.Text_Password)
        Me.GroupControl1.Controls.Add(Me.Label6)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.Option_Authentication)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(449, 211)
        Me.GroupControl1.TabIndex = 44
        Me.GroupControl1.Text = "Στοιχεία σύνδεσης"
        'dx_btn_Check
        Me.dx_btn_Check.Location = New System.Drawing.Point(113, 5)
        Me.dx_btn_Check.Name = "dx_btn_Check"
        Me.dx_btn_Check.Size = New System.Drawing.Size(144, 48)
        Me.dx_btn_Check.TabIndex = 0
        Me.dx_btn_Check.Text = "Ελεγχος"
        'dx_btn_Save
        Me.dx_btn_Save.Location = New System.Drawing.Point(263, 5)
        Me.dx_btn_Save.Name = "dx_btn_Save"
        Me.dx_btn_Save.Size = New System.Drawing.Size(167, 48)
        Me.dx_btn_Save.TabIndex = 1
        Me.dx_btn_Save.Text = "Αποθήκευση"
        'uc_dbConnection
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "uc_dbConnection"
        Me.Size = New System.Drawing.Size(449, 269)
        CType(Me.Cbo_Database.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_Source.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text_Password.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Text_UserName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Option_Authentication.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_ServerNames.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Cbo_Database As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Cbo_Source As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Text_Password As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Text_UserName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Option_Authentication As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Cbo_ServerNames As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label3 As Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents dx_btn_Save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dx_btn_Check As DevExpress.XtraEditors.SimpleButton

End Class
