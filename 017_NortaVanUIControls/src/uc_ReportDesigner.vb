Imports DevExpress.XtraReports.UserDesigner

''' <summary>
''' The report designer as a document (pg_ReportDesigner, the pre-numbering form of uc_DocNum): the
''' designer window held inside the control; ReportDesigner opens reports and gives the design panel.
''' </summary>
Public Class uc_ReportDesigner
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend ReadOnly ReportDesigner As New XRDesignFormEx With {.TopLevel = False, .FormBorderStyle = FormBorderStyle.None, .Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(ReportDesigner)
        ReportDesigner.Show()
    End Sub

End Class
