''' <summary>
''' Edits one text record (Data.PersistentObjects.Model.Word): the document in the editor, its name in
''' txt_Description. pg_Word hosts it and writes the document back to Content on Save.
''' </summary>
Public Class uc_Word
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend ReadOnly RichEditControl As New DevExpress.XtraRichEdit.RichEditControl With {.Dock = DockStyle.Fill}
    Private ReadOnly PanelControl1 As New DevExpress.XtraEditors.PanelControl With {.Dock = DockStyle.Top, .Height = 39}
    Private ReadOnly LabelControl1 As New DevExpress.XtraEditors.LabelControl With {.Dock = DockStyle.Left, .Text = "Ονομα κειμένου"}
    Friend ReadOnly txt_Description As New DevExpress.XtraEditors.TextEdit With {.Dock = DockStyle.Fill}

    Public Sub New()
        PanelControl1.Controls.Add(txt_Description)
        PanelControl1.Controls.Add(LabelControl1)
        Controls.Add(RichEditControl)
        Controls.Add(PanelControl1)
    End Sub

    Private _Datasource As Data.PersistentObjects.Model.Word
    Public ReadOnly Property Datasource As Data.PersistentObjects.Model.Word
        Get
            Return _Datasource
        End Get
    End Property

    ''' <summary>Shows the record: its stored document, or an empty one, and binds the name.</summary>
    Public Sub Assign(Record As Data.PersistentObjects.Model.Word)
        _Datasource = Record
        Dim content As Byte() = Record.Content
        If content Is Nothing OrElse content.Length = 0 Then
            RichEditControl.Document.PlainText = ""
        Else
            RichEditControl.LoadDocument(content, DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
        End If
        txt_Description.DataBindings.Clear()
        txt_Description.DataBindings.Add(New Binding("EditValue", Record, "Description"))
    End Sub

End Class
