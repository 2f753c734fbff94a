Imports DevExpress.XtraBars

''' <summary>
''' The document of the preview page (UiHelper.PreviewPage): a Snap document filled from its data source,
''' read from File, and a Design button that opens it in the Snap page.
''' </summary>
Public Class uc_Preview
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend ReadOnly SnapControl As New DevExpress.Snap.SnapControl With {.Dock = DockStyle.Fill}
    Private ReadOnly Manager As New BarManager
    Private ReadOnly Bar As New Bar With {.BarName = "Tools", .DockStyle = BarDockStyle.Top}
    Friend WithEvents dx_bmi_btn_Design As New BarButtonItem With {.Caption = "Σχεδίαση"}

    Public Sub New()
        Controls.Add(SnapControl)
        Manager.BeginInit()
        Manager.Bars.Add(Bar)
        Manager.Items.Add(dx_bmi_btn_Design)
        Bar.ItemLinks.Add(dx_bmi_btn_Design, False)
        Manager.Form = Me
        Manager.EndInit()
    End Sub

    ''' <summary>The template of the document; it is loaded when the file exists.</summary>
    Public Property File As String
        Get
            Return _File
        End Get
        Set(value As String)
            _File = value
            If System.IO.File.Exists(value) Then SnapControl.LoadDocument(value)
        End Set
    End Property : Private _File As String

End Class
