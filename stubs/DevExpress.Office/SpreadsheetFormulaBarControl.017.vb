' Stand-in for DevExpress Spreadsheet, Snap and Charts members the uc_ screens of 017 use: formula bar and name box, ribbon drop-downs, the Snap editor (a rich-text editor keeping its data source), the chart's padding; they keep their settings.
Namespace DevExpress.XtraSpreadsheet

    Public Class SpreadsheetFormulaBarControl
        Inherits System.Windows.Forms.TextBox
        Public Property SpreadsheetControl As SpreadsheetControl
    End Class

    Public Class SpreadsheetNameBoxControl
        Inherits DevExpress.XtraEditors.ButtonEdit
        Public Property SpreadsheetControl As SpreadsheetControl
    End Class

End Namespace

Namespace DevExpress.XtraSpreadsheet.UI

    Partial Public Class SpreadsheetCommandBarButtonGalleryDropDownItem
        ''' <summary>The gallery drop-down the item opens (uc_Excel's ribbon).</summary>
        Public Property DropDownControl As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown
    End Class

    Partial Public Class GalleryFormatAsTableItem
        Public Property DropDownControl As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown
    End Class

    Partial Public Class ChangeSheetTabColorItem
        Public Property ActAsDropDown As Boolean
    End Class

End Namespace

' Stand-in for the Snap report editor (uc_Preview, uc_Snap): a rich-text editor that keeps the data source it is given.
Namespace DevExpress.Snap

    Public Class SnapControl
        Inherits DevExpress.XtraRichEdit.RichEditControl

        Public Property DataSource As Object

        ''' <summary>Loads a .docx document (Open XML); other files as plain text.</summary>
        Public Overloads Sub LoadDocument(fileName As String)
            Using s = System.IO.File.OpenRead(fileName)
                LoadDocument(s, If(System.IO.Path.GetExtension(fileName).Equals(".docx", StringComparison.OrdinalIgnoreCase),
                                   DevExpress.XtraRichEdit.DocumentFormat.OpenXml, DevExpress.XtraRichEdit.DocumentFormat.PlainText))
            End Using
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraCharts

    Partial Public Class ChartControl
        ''' <summary>The space around the chart's diagram (uc_StorageState sets its sides); only kept.</summary>
        Public Shadows ReadOnly Property Padding As New ChartPadding
    End Class

    Public Class ChartPadding
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

End Namespace
