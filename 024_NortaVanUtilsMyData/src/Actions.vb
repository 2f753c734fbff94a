' Builds invoice XML from persisted delivery or sale records and posts it over HTTP. SendInvoice
' picks a path by the record's table name, fills a DataSet shaped by an XSD in the application
' folder, and writes it to an XML file. Any exception there yields Nothing. MakeRequest takes
' SendInvoice's result as a stream and posts it. The two stream helpers share no state.
Imports System.IO
Imports System.Web
Imports NortaVan.Data.PersistentObjects.Model
Imports System.Data
Imports NortaVan.Core.General
Imports NortaVan.Data.BaseObjects.Model
Imports DevExpress.Xpo

Public Class Actions
    ''' <summary>
    ''' Copies from the stream's current position to its end in 16 KB chunks, stopping when Read
    ''' returns 0. For example, 40,000 remaining bytes arrive as 16384, 16384 and 7232. The input
    ''' stream is left open.
    ''' </summary>
    Public Shared Function StreamToByteArray(ByVal inputStream As Stream) As Byte()
        Dim buffer As Byte() = New Byte(16383) {}
        Dim bytesRead As Integer
        Using output As New MemoryStream()
            bytesRead = inputStream.Read(buffer, 0, buffer.Length)
            While bytesRead > 0
                output.Write(buffer, 0, bytesRead)
                bytesRead = inputStream.Read(buffer, 0, buffer.Length)
            End While
            Return output.ToArray()
        End Using
    End Function


    Public Shared Function DataSetAsStream(ByVal ds As DataSet) As Stream
        Dim ms As New MemoryStream()
        ds.WriteXml(ms)
        ' Rewinds so the caller reads the XML from the start; otherwise reads return nothing. The
        ' caller owns the returned stream.
        ms.Position = 0
        Return ms
    End Function

    Public Shared Function SendInvoice(ByVal Row As XPBaseObject) As Object
        Dim result As Object = Nothing
        ' The cast below sits outside the Try, so a row from the Deliveries table that is not a
        ' Delivery throws to the caller.
        Select Case Row.ClassInfo.TableName
            Case "Deliveries"
                Dim deliveryDoc As Delivery = CType(Row, Delivery)
                Dim doc As DataSet
                Dim schemaPath As String
                Dim header As DataRow
                Try
                    doc = New DataSet() With {.DataSetName = "InvoicesDoc"}
                    schemaPath = String.Format("{0}\xsd\InvoicesDoc-v1.0.4.xsd", System.Windows.Forms.Application.StartupPath)
                    doc.ReadXmlSchema(schemaPath)
                    ' Set again because ReadXmlSchema can replace the name with the schema's root
                    ' element.
                    doc.DataSetName = "InvoicesDoc"
                    With doc
                        .Tables("Invoice").Rows.Add()
                        header = .Tables("invoiceHeader").NewRow()
                        With header
                            .Item("series") = deliveryDoc.SERIE.CODE
                            .Item("aa") = deliveryDoc.NUMBER
                            .Item("issueDate") = deliveryDoc.PUBLISHED
                            ' Turns the enum name into a dotted code, e.g. inv_1_1 becomes 1.1.
                            .Item("invoiceType") = deliveryDoc.TYPE.MyDataCode.ToString().Replace("inv_", "").Replace("_", ".")
                            ' Keeps only the numeric suffix, e.g. movePurpose_1 gives 1. A
                            ' non-numeric remainder makes CInt throw, and the Catch turns that
                            ' into Nothing.
                            .Item("movePurpose") = CInt(deliveryDoc.ShippingPurpose.MyDataCode.ToString().Replace("movePurpose_", ""))
                        End With
                        .Tables("invoiceHeader").Rows.Add(header)
                    End With
                    doc.WriteXml(String.Format("D:\TEMP\MyData\{0}.xml", deliveryDoc.OID.ToString()), XmlWriteMode.IgnoreSchema)
                Catch ex As Exception
                    Return Nothing
                End Try
            Case "Sales"
                Dim saleDoc As Sale = CType(Row, Sale)
                Return Nothing
            Case Else
                Return Nothing
        End Select
        Return result
    End Function

    ''' <summary>
    ''' VB Select Case does not fall through, so the empty ΕΕ and ΕΝΔΟ cases do nothing. Paths
    ''' without a Return end with the Integer default of 0.
    ''' </summary>
    Private Function VatCategory(ByVal ts As TaxStatuses, ByVal scale As TaxScales) As Integer
        Select Case ts
            Case TaxStatuses.ΕΛΛΑΣ
                Select Case scale
                    Case TaxScales.ΕΛΛΑΣ
                    Case Else

                End Select
            Case TaxStatuses.ΕΕ
            Case TaxStatuses.ΕΝΔΟ
            Case TaxStatuses.ΕΞΩΤΕΡΙΚΟ
                Select Case scale
                    Case TaxScales.ΕΔΩ
                        Return 0

                End Select
            Case Else
        End Select
    End Function

    ''' <summary>
    ''' Async Sub, so callers cannot await it or observe its exceptions.
    ''' </summary>
    Public Shared Async Sub MakeRequest(Row As XPBaseObject)
        Dim client As New Net.Http.HttpClient()
        Dim input As Stream
        Dim reader As StreamReader
        Dim content As String
        Dim parameters As Specialized.NameValueCollection

        input = SendInvoice(Row)
        reader = New StreamReader(input)
        content = reader.ReadToEnd()
        ' The parsed collection is later formatted into the request URI, relying on its ToString
        ' to render the pairs as a query string.
        parameters = HttpUtility.ParseQueryString(content)
        client.DefaultRequestHeaders.Add("aade-user-id", "sampleuser")
        client.DefaultRequestHeaders.Add("Ocp-Apim-Subscription-Key", "YOUR_SUBSCRIPTION_KEY")

        Dim Uri As String = String.Format("https://mydata-dev.azure-api.net/SendInvoices?{0}", parameters)

        Dim payload = StreamToByteArray(input)
        Using requestcontent As New Net.Http.ByteArrayContent(payload)
            With requestcontent
                .Headers.ContentType = New Net.Http.Headers.MediaTypeHeaderValue("application/x-www-form-urlencoded")
            End With
            Dim response = Await client.PostAsync(Uri, requestcontent)
        End Using
    End Sub

End Class
