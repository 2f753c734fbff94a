''' <summary>
''' A plain file chooser for the file flyout: the folders and files of the current folder; a
''' double-click on a folder opens it, on a file chooses it.
''' </summary>
Public Class FileManager
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private ReadOnly dx_lb_Files As New ListBox With {.Dock = DockStyle.Fill}
    Private ReadOnly dx_lbl_Folder As New Label With {.Dock = DockStyle.Top}

    Public Sub New()
        Controls.Add(dx_lb_Files)
        Controls.Add(dx_lbl_Folder)
        AddHandler dx_lb_Files.DoubleClick, AddressOf Files_DoubleClick
        Folder = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    End Sub

    ''' <summary>
    ''' The file chosen last, or Nothing.
    ''' </summary>
    Public Property SelectedFile As String

    Public Property Folder As String
        Get
            Return dx_lbl_Folder.Text
        End Get
        Set(value As String)
            dx_lbl_Folder.Text = value
            dx_lb_Files.Items.Clear()
            If IO.Directory.GetParent(value) IsNot Nothing Then dx_lb_Files.Items.Add("..")
            If Not IO.Directory.Exists(value) Then Exit Property
            For Each entry In IO.Directory.GetDirectories(value).Concat(IO.Directory.GetFiles(value))
                dx_lb_Files.Items.Add(IO.Path.GetFileName(entry))
            Next
        End Set
    End Property

    Private Sub Files_DoubleClick(sender As Object, e As EventArgs)
        If dx_lb_Files.SelectedItem Is Nothing Then Exit Sub
        Dim path As String = IO.Path.GetFullPath(IO.Path.Combine(Folder, dx_lb_Files.SelectedItem.ToString))
        If IO.Directory.Exists(path) Then
            Folder = path
        Else
            SelectedFile = path
            If TypeOf Parent Is Form Then CType(Parent, Form).DialogResult = DialogResult.OK
        End If
    End Sub

End Class
