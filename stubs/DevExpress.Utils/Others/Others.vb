' Stand-in for small DevExpress libraries the code names: a zip archive (on DotNetZip), fonts (System.Drawing), PDF
' printer settings and a PDF viewer that hands the document to the system viewer.
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms

Namespace DevExpress.Compression

    Public Enum EncryptionType
        None
        PkZip
        Aes128
        Aes192
        Aes256
    End Enum

    ''' Writes a zip file of added files and texts, encrypted with the password when asked (DotNetZip does the work).
    Public Class ZipArchive
        Implements IDisposable

        Private ReadOnly _entries As New List(Of KeyValuePair(Of String, Byte()))

        Public Property Password As String
        Public Property EncryptionType As EncryptionType

        Public Sub AddFile(fileName As String)
            AddFile(fileName, "")
        End Sub

        Public Sub AddFile(fileName As String, relativePath As String)
            _entries.Add(New KeyValuePair(Of String, Byte())(Path.Combine(If(relativePath, ""), Path.GetFileName(fileName)).TrimStart("\"c, "/"c), File.ReadAllBytes(fileName)))
        End Sub

        Public Sub AddText(name As String)
            AddText(name, "")
        End Sub

        Public Sub AddText(name As String, content As String)
            _entries.Add(New KeyValuePair(Of String, Byte())(name, System.Text.Encoding.UTF8.GetBytes(If(content, ""))))
        End Sub

        Public Sub Save(fileName As String)
            Using zip As New Ionic.Zip.ZipFile()
                If Not String.IsNullOrEmpty(Password) AndAlso EncryptionType <> EncryptionType.None Then
                    zip.Password = Password
                    Select Case EncryptionType
                        Case EncryptionType.Aes128 : zip.Encryption = Ionic.Zip.EncryptionAlgorithm.WinZipAes128
                        ' DotNetZip has only 128- and 256-bit WinZip AES, so Aes192 is saved as
                        ' AES-256, not with the 192-bit key that DevExpress uses.
                        Case EncryptionType.Aes192, EncryptionType.Aes256 : zip.Encryption = Ionic.Zip.EncryptionAlgorithm.WinZipAes256
                        Case Else : zip.Encryption = Ionic.Zip.EncryptionAlgorithm.PkzipWeak
                    End Select
                End If
                For Each e In _entries
                    zip.AddEntry(e.Key, e.Value)
                Next
                zip.Save(fileName)
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace

Namespace DevExpress.Drawing

    Public Enum DXFontStyle
        Regular = 0
        Bold = 1
        Italic = 2
        Underline = 4
        Strikeout = 8
    End Enum

    Public Enum DXGraphicsUnit
        World = 0
        Display = 1
        Pixel = 2
        Point = 3
        Inch = 4
        Document = 5
        Millimeter = 6
    End Enum

    Public Class DXFontAdditionalProperty
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object
    End Class

    Public Class DXFont
        Public Sub New(name As String, size As Single)
            Me.New(name, size, DXFontStyle.Regular, DXGraphicsUnit.Point)
        End Sub
        Public Sub New(name As String, size As Single, style As DXFontStyle)
            Me.New(name, size, style, DXGraphicsUnit.Point)
        End Sub
        Public Sub New(name As String, size As Single, style As DXFontStyle, unit As DXGraphicsUnit)
            Me.Name = name
            Me.Size = size
            Me.Style = style
            Me.Unit = unit
        End Sub
        ''' <summary>
        ''' The additional properties are dropped here, unlike DevExpress's DXFont, which keeps
        ''' them.
        ''' </summary>
        Public Sub New(name As String, size As Single, style As DXFontStyle, unit As DXGraphicsUnit, additionalProperties As DXFontAdditionalProperty())
            Me.New(name, size, style, unit)
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Size As Single
        Public ReadOnly Property Style As DXFontStyle
        Public ReadOnly Property Unit As DXGraphicsUnit

        Public Function ToFont() As Font
            Return New Font(Name, Size, CType(Style, FontStyle), CType(Unit, GraphicsUnit))
        End Function
    End Class

End Namespace

Namespace DevExpress.Pdf

    Public Class PdfPrinterSettings
        Public ReadOnly Property Settings As New Printing.PrinterSettings()
        Public Property PageOrientation As Integer
        Public Property ScaleMode As Integer
    End Class

End Namespace

Namespace DevExpress.XtraPdfViewer

    ''' Keeps the loaded PDF; showing and printing it go to the system's PDF viewer (PDF rendering is not rebuilt).
    Public Class PdfViewer
        Inherits UserControl

        Private _file As String

        ''' <summary>
        ''' Only a fixed label is shown; unlike the DevExpress viewer, this control draws no page of
        ''' the loaded document.
        ''' </summary>
        Public Sub New()
            Controls.Add(New Label() With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Text = "PDF"})
        End Sub

        Public Shadows Property BorderStyle As BorderStyle

        Public ReadOnly Property DocumentFilePath As String
            Get
                Return _file
            End Get
        End Property

        Public Sub LoadDocument(fileName As String)
            _file = fileName
        End Sub

        Public Sub LoadDocument(stream As Stream)
            _file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".pdf")
            Using fs = File.Create(_file)
                stream.CopyTo(fs)
            End Using
        End Sub

        Public Sub CloseDocument()
            _file = Nothing
        End Sub

        ''' <summary>
        ''' The settings are ignored: the file goes to the shell's print verb for the system's PDF
        ''' handler instead of through DevExpress's own printing.
        ''' </summary>
        Public Sub Print(settings As DevExpress.Pdf.PdfPrinterSettings)
            If String.IsNullOrEmpty(_file) Then Return
            Process.Start(New ProcessStartInfo(_file) With {.Verb = "print", .UseShellExecute = True})
        End Sub
    End Class

End Namespace
