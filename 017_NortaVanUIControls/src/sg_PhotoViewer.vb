Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports System.Drawing
Imports System.IO

''' <summary>
''' Slide group that shows photos side by side, one document per photo: the key of each pair is its caption, the
''' value the path of the picture file. UiHelper keeps one and Assign replaces the photos it showed before.
''' </summary>
Public Class sg_PhotoViewer
    Inherits SlideGroup

    Public Sub New()
        MyBase.New(UiHelper.Manager.Container)
        Name = "PhotoViewer"
        Caption = "Φωτογραφίες"
        UiHelper.Manager.View.ContentContainers.Add(Me)
    End Sub

    Public Sub Assign(Data As KeyValuePair(Of String, String))
        Assign(New List(Of KeyValuePair(Of String, String)) From {Data})
    End Sub

    Public Sub Assign(Data As List(Of KeyValuePair(Of String, String)))
        For Each Item In Items.ToList
            Dim Control = Item.Control
            Items.Remove(Item)
            UiHelper.Manager.View.Documents.Remove(Item)
            If Control IsNot Nothing Then Control.Dispose()
        Next
        For Each Photo In Data
            Dim Picture As New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom, .Dock = DockStyle.Fill, .Text = Photo.Key}
            If File.Exists(Photo.Value) Then
                ' Read through a copy so that the file is not kept locked while it is shown.
                Using Stream As New FileStream(Photo.Value, FileMode.Open, FileAccess.Read)
                    Picture.Image = New Bitmap(Image.FromStream(Stream))
                End Using
            End If
            Items.Add(UiHelper.Manager.View.AddDocument(Picture, Photo.Key))
        Next
    End Sub

End Class
