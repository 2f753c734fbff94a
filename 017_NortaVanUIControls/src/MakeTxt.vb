' Converts an XtraReport into a plain-text file at Path. The report is exported to DOCX in memory,
' loaded into a RichEditDocumentServer, and each table is flattened into text and then removed.
' The document is then saved as plain text. ConvertTableToText writes a table's text just after
' that table, so the table itself can be deleted without losing its content.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.UI.Native

Public Class MakeTxt
    Public Shared Sub MakeTxt(Report As XtraReport, Path As String)
        Using memStream As System.IO.MemoryStream = New System.IO.MemoryStream()
            Dim opt As DevExpress.XtraPrinting.DocxExportOptions = New DevExpress.XtraPrinting.DocxExportOptions()
            ' Save the report to memStream in DOCX format.
            opt.TableLayout = True
            opt.KeepRowHeight = True
            Report.ExportToDocx(memStream, opt)

            ' ExportToDocx leaves the stream positioned at its end, so it is rewound before
            ' LoadDocument reads from it.
            memStream.Seek(0, System.IO.SeekOrigin.Begin)

            ' Initialize a RichEditDocumentServer and load the report document.
            Dim server As DevExpress.XtraRichEdit.RichEditDocumentServer = New DevExpress.XtraRichEdit.RichEditDocumentServer()
            server.LoadDocument(memStream, DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
            ' Replace tables with text.
            For i As Int32 = server.Document.Tables.Count - 1 To 0 Step -1
                Dim t As DevExpress.XtraRichEdit.API.Native.Table = server.Document.Tables(i)
                ConvertTableToText(server, t)
                ' The table is removed only after its text has been copied to the position after
                ' it, so the text survives the removal.
                server.Document.Tables.RemoveTableAt(i)
            Next

            ' Save the document to the PlainText format.
            server.SaveDocument(Path, DevExpress.XtraRichEdit.DocumentFormat.PlainText)
        End Using
    End Sub
    Private Shared Sub ConvertTableToText(ByVal server As DevExpress.XtraRichEdit.RichEditDocumentServer, ByVal t As DevExpress.XtraRichEdit.API.Native.Table)
        ' Text is written starting at the table's end. The position advances after each insert, so
        ' cells come out in row and column order.
        Dim insertPosition As DevExpress.XtraRichEdit.API.Native.DocumentPosition = t.Range.[End]

        For i As Int32 = 0 To t.Rows.Count - 1
            For j As Int32 = 0 To t.Rows(i).Cells.Count - 1
                Dim cell As DevExpress.XtraRichEdit.API.Native.TableCell = t.Rows(i).Cells(j)
                ' Length - 1 leaves out the cell's final character, the mark that closes the cell,
                ' so only its visible text is copied.
                Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = server.Document.CreateRange(cell.Range.Start, cell.Range.Length - 1)
                Dim text As String = server.Document.GetText(range)

                ' Move the content of the cell outside the table.
                If cell.[Next] Is Nothing Then
                    Dim insertedRange As DevExpress.XtraRichEdit.API.Native.DocumentRange = server.Document.InsertText(insertPosition, text)
                    insertPosition = insertedRange.[End]
                    Dim newParagraph As DevExpress.XtraRichEdit.API.Native.Paragraph = server.Document.Paragraphs.Insert(insertPosition)
                    insertPosition = newParagraph.Range.[End]
                Else
                    ' If the cell spans multiple columns, repeat the text on a single line.
                    Dim range2 As DevExpress.XtraRichEdit.API.Native.DocumentRange = Nothing

                    ' The text is written once per spanned column, each copy followed by a tab. A
                    ' cell "A" spanning 2 columns gives "A<tab>A<tab>", so the following cells
                    ' keep the tab count of an unmerged row.
                    For k As Int32 = 0 To cell.ColumnSpan - 1
                        range2 = server.Document.InsertText(insertPosition, text & ControlChars.Tab)
                    Next

                    insertPosition = range2.[End]
                End If
            Next
        Next
    End Sub
End Class
