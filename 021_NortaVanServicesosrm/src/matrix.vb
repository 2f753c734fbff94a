' Fetches the server's table reply for the parent Service's waypoint string and shapes it into a
' square DataTable. The constructor sends the request at once, parses it with JsonToXML and writes
' a copy to disk. Root, distance_table and Table are each found or built on first read and cached,
' so the DataTable is assembled only once.
Imports System.IO
Imports System.Net
Imports System.Xml

Public Class Matrix

    Private _parent As Service
    Private Doc As XmlDocument
    Private uri As Uri

    Sub New(parent As Service)
        _parent = parent
        uri = New Uri(String.Format("{0}/table?{1}", parent.uri, parent.wp))
        Dim request As HttpWebRequest = WebRequest.Create(uri)
        Dim response As HttpWebResponse = request.GetResponse()
        Dim encode As System.Text.Encoding = System.Text.Encoding.UTF8
        Using reader As StreamReader = New StreamReader(response.GetResponseStream, encode)
            Dim json As String = reader.ReadToEnd
            Doc = _parent.JsonToXML(json)
            ' The C:\TEMP folder must exist, otherwise Save throws and the constructor fails.
            Doc.Save("C:\TEMP\Matrix.xml")
        End Using
    End Sub

    ''' <summary>
    ''' Equals(_root, Nothing) is a null check; JsonReaderWriterFactory names the top element
    ''' "root".
    ''' </summary>
    Protected Friend _root As XmlNode = Nothing
    Protected Friend ReadOnly Property Root As XmlNode
        Get
            If Equals(_root, Nothing) Then
                _root = xmlHelper.FindNode(Doc.ChildNodes, "root")
            End If
            Return _root
        End Get
    End Property

    Protected Friend _distance_table As XmlNode = Nothing
    Protected Friend ReadOnly Property distance_table As XmlNode
        Get
            If Equals(_distance_table, Nothing) Then
                _distance_table = xmlHelper.FindNode(Root.ChildNodes, "distance_table")
            End If
            Return _distance_table
        End Get
    End Property

    ''' <summary>
    ''' One row per entry of distance_table, keyed by id = row index, with one Decimal column col_i
    ''' per row, so the table is square.
    ''' </summary>
    Private _table As Data.DataTable
    Public ReadOnly Property Table As Data.DataTable
        Get
            If Equals(_table, Nothing) Then
                _table = New Data.DataTable("Locations")

                'Creating columns
                Dim idCol As New Data.DataColumn With {.ColumnName = "id", .DataType = GetType(Integer)}
                _table.Columns.Add(idCol)
                _table.PrimaryKey = {idCol}
                ' Column count comes from the number of rows, so a row with more entries than
                ' there are rows hits a missing col_ name and throws.
                For i As Integer = 0 To distance_table.ChildNodes.Count - 1
                    Dim col As New Data.DataColumn(String.Format("col_{0}", i), GetType(Decimal))
                    _table.Columns.Add(col)
                Next

                For r As Integer = 0 To distance_table.ChildNodes.Count - 1
                    Dim nRow As Data.DataRow = _table.NewRow
                    nRow(idCol) = r
                    For c As Integer = 0 To distance_table.ChildNodes(r).ChildNodes.Count - 1
                        ' Each entry is divided by 1000 and rounded to two places, e.g. 12372
                        ' becomes 12.37.
                        nRow(String.Format("col_{0}", c)) = Math.Round(CInt(distance_table.ChildNodes(r).ChildNodes(c).InnerText) / 1000, 2)
                    Next
                    _table.Rows.Add(nRow)

                Next
            End If
            Return _table
        End Get
    End Property

End Class
