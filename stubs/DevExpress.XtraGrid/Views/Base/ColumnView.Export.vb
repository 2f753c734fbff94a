' Stand-in for the XtraGrid export: the shown columns and rows written as an Excel (xlsx) workbook.
Imports System.IO
Imports System.IO.Compression
Imports System.Security
Imports System.Text

Namespace DevExpress.XtraGrid.Views.Base

    Partial Public Class ColumnView

        ''' Writes the shown columns of the view's rows to an xlsx file: captions on the first line, numbers as numbers.
        Public Sub ExportToXlsx(filePath As String)
            ' Only captions and cell values are written here: the cells carry no styles, widths or
            ' number formats, unlike the XtraGrid export, which keeps the grid's formatting in the
            ' workbook.
            Dim cols = VisibleColumns.ToList()
            Dim sheet As New StringBuilder()
            sheet.Append("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>")
            sheet.Append("<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>")
            sheet.Append(XlsxRow(1, cols.Select(Function(c) CType(c.GetCaption(), Object)).ToList()))
            For h = 0 To RowCount - 1
                Dim rowHandle = h
                Dim si = GetDataSourceRowIndex(h)
                sheet.Append(XlsxRow(h + 2, cols.Select(Function(c)
                                                             Dim v = GetRowCellValue(rowHandle, c)
                                                             If IsNumber(v) Then Return v
                                                             Return CType(GetDisplayText(c, si, v), Object)
                                                         End Function).ToList()))
            Next
            sheet.Append("</sheetData></worksheet>")

            If File.Exists(filePath) Then File.Delete(filePath)
            Using zip = ZipFile.Open(filePath, ZipArchiveMode.Create)
                AddEntry(zip, "[Content_Types].xml",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types"">" &
                    "<Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/>" &
                    "<Default Extension=""xml"" ContentType=""application/xml""/>" &
                    "<Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/>" &
                    "<Override PartName=""/xl/worksheets/sheet1.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/></Types>")
                AddEntry(zip, "_rels/.rels",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" &
                    "<Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
                AddEntry(zip, "xl/workbook.xml",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" " &
                    "xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets><sheet name=""Sheet1"" sheetId=""1"" r:id=""rId1""/></sheets></workbook>")
                AddEntry(zip, "xl/_rels/workbook.xml.rels",
                    "<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">" &
                    "<Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet1.xml""/></Relationships>")
                AddEntry(zip, "xl/worksheets/sheet1.xml", sheet.ToString())
            End Using
        End Sub

        Private Shared Sub AddEntry(zip As ZipArchive, name As String, content As String)
            Using w As New StreamWriter(zip.CreateEntry(name).Open(), New UTF8Encoding(False))
                w.Write(content)
            End Using
        End Sub

        Private Shared Function XlsxRow(rowNumber As Integer, values As List(Of Object)) As String
            Dim sb As New StringBuilder()
            sb.AppendFormat("<row r=""{0}"">", rowNumber)
            For i = 0 To values.Count - 1
                Dim reference = ColumnLetters(i) & rowNumber
                Dim v = values(i)
                If IsNumber(v) Then
                    sb.AppendFormat("<c r=""{0}""><v>{1}</v></c>", reference, Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                Else
                    sb.AppendFormat("<c r=""{0}"" t=""inlineStr""><is><t>{1}</t></is></c>", reference, SecurityElement.Escape(Convert.ToString(v)))
                End If
            Next
            sb.Append("</row>")
            Return sb.ToString()
        End Function

        Private Shared Function ColumnLetters(index As Integer) As String
            Dim letters = ""
            index += 1
            While index > 0
                Dim m = (index - 1) Mod 26
                letters = ChrW(65 + m) & letters
                index = (index - m) \ 26
            End While
            Return letters
        End Function

    End Class

End Namespace
