<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_QueryInfos
    Inherits NortaVan.UI.BaseObjects.uc_MapInfos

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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.dx_np_Customer = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.dx_np_List = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationFrame.SuspendLayout()
        Me.SuspendLayout()
        '
        'NavigationFrame
        '
        Me.NavigationFrame.Controls.Add(Me.dx_np_Customer)
        Me.NavigationFrame.Controls.Add(Me.dx_np_List)
        Me.NavigationFrame.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPage() {Me.dx_np_Customer, Me.dx_np_List})
        Me.NavigationFrame.SelectedPage = Me.dx_np_List
        Me.NavigationFrame.SelectedPageIndex = 1
        '
        'dx_np_Customer
        '
        Me.dx_np_Customer.ControlName = "uc_QueryInfos_Customer"
        Me.dx_np_Customer.Name = "dx_np_Customer"
        Me.dx_np_Customer.Size = New System.Drawing.Size(307, 170)
        '
        'dx_np_List
        '
        Me.dx_np_List.ControlName = "uc_QueryInfos_List"
        Me.dx_np_List.Name = "dx_np_List"
        Me.dx_np_List.Size = New System.Drawing.Size(307, 170)
        '
        'uc_QueryInfos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "uc_QueryInfos"
        Me.NavigationFrame.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dx_np_Customer As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents dx_np_List As DevExpress.XtraBars.Navigation.NavigationPage
End Class
