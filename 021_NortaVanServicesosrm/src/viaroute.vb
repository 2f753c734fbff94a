' Requests a viaroute from the routing server and keeps the parsed reply in the base class's Doc.
' One constructor takes the waypoint string from the parent Service's wp(); the other builds it
' from map elements. Both send the request synchronously and parse it with the parent's JsonToXML.
' Path wraps the route in a styled MapPolyline, and Dispose releases nothing.
Imports System.Net
Imports System.IO
Imports DevExpress.XtraMap

Public Class Viaroute : Inherits DirectionsBase : Implements IDisposable

    Public Sub New(parent As Service)
        MyBase.New(parent, DirectionsBase.RunAs.Viaroute, 4)
        Try
            ' Always uses the query form, with instructions, JSON output and U-turns off.
            uri = New Uri(String.Format("{0}/viaroute?{1}&instructions=true&output=json&uturns=false", parent.uri, parent.wp))
            Dim request As HttpWebRequest = WebRequest.Create(uri)
            Dim response As HttpWebResponse = request.GetResponse()
            Dim encode As System.Text.Encoding = System.Text.Encoding.UTF8
            Using reader As StreamReader = New StreamReader(response.GetResponseStream, encode)
                Dim json As String = reader.ReadToEnd
                Doc = _parent.JsonToXML(json)
            End Using
        Catch ex As WebException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Only the given elements' locations make up the route; the Service's start and end points are
    ''' not added.
    ''' </summary>
    Public Sub New(parent As Service, WayPoints As List(Of MapCustomElement))
        MyBase.New(parent, DirectionsBase.RunAs.Viaroute, 4)
        Dim w As String = ""
        If w.Length = 0 Then
            For Each Cst As MapCustomElement In WayPoints
                ' GetY comes before GetX in each pair, rounded to six decimals with any comma
                ' decimal separator turned into a point.
                Dim S As String = String.Format("loc={0},{1}&", Math.Round(Cst.Location.GetY(), 6).ToString.Replace(",", "."), Math.Round(Cst.Location.GetX(), 6).ToString.Replace(",", "."))
                w &= S
            Next
            If w.Length > 0 Then
                w = String.Format("{0}", w.Substring(0, w.Length - 1))
            Else
                w = ""
            End If
        End If
        uri = New Uri(String.Format("{0}/viaroute?{1}&instructions=true&output=json&uturns=false", parent.uri, w))
        Dim request As HttpWebRequest = WebRequest.Create(uri)
        Dim response As HttpWebResponse = request.GetResponse()
        Dim encode As System.Text.Encoding = System.Text.Encoding.UTF8
        Using reader As StreamReader = New StreamReader(response.GetResponseStream, encode)
            Dim json As String = reader.ReadToEnd
            Doc = _parent.JsonToXML(json)
        End Using
    End Sub

    ''' <summary>
    ''' CInt narrows the Int64 colour, so values outside Int32 range, such as &amp;HFFFF0000 written
    ''' as a positive Int64, throw OverflowException; a widened Color.ToArgb() value passes. The
    ''' styled line is handed to the base class's LoadPolyline before it is returned.
    ''' </summary>
    Public Function Path(Color As Int64) As MapPolyline
        Dim ret As New MapPolyline
        With ret
            .Stroke = System.Drawing.Color.FromArgb(CInt(Color))
            .StrokeWidth = 4
            .IsHitTestVisible = True
            .HighlightedStrokeWidth = 4
            .HighlightedStroke = System.Drawing.Color.Red
        End With
        LoadPolyline(ret)
        Return ret
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
