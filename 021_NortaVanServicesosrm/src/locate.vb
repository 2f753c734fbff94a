' Sends a GeoPoint to the routing server's locate endpoint and exposes the coordinates in the
' reply as Coords. The constructor does the request synchronously and turns the JSON answer into
' XML through the parent Service's JsonToXML. Coords reads that document again on every access,
' and Dispose releases nothing.
Imports System.IO
Imports System.Net
Imports System.Xml
Imports DevExpress.XtraMap

Public Class Locate : Implements IDisposable

    Private _parent As Service
    Private Doc As XmlDocument
    Private uri As Uri

    Sub New(parent As Service, Point As GeoPoint)
        _parent = parent
        ' Rounds to six decimals and turns any comma decimal separator from the current culture
        ' into a point, e.g. latitude 52.1234567 gives loc=52.123457,...
        Dim Col As String = String.Format("loc={0},{1}", Math.Round(Point.Latitude, 6).ToString.Replace(",", "."), Math.Round(Point.Longitude, 6).ToString.Replace(",", "."))
        uri = New Uri(String.Format("{0}/locate?{1}", parent.uri, Col))
        Dim request As HttpWebRequest = WebRequest.Create(uri)
        Dim response As HttpWebResponse = request.GetResponse()
        Dim encode As System.Text.Encoding = System.Text.Encoding.UTF8
        Using reader As StreamReader = New StreamReader(response.GetResponseStream, encode)
            Dim json As String = reader.ReadToEnd
            Doc = _parent.JsonToXML(json)
        End Using
    End Sub

    Public ReadOnly Property Coords As GeoPoint
        Get
            ' Takes the first two children of the root's second member as latitude then longitude,
            ' swapping '.' for ',' before the implicit string-to-Double conversion, so parsing
            ' follows the current culture's decimal separator.
            Return New GeoPoint(Doc.ChildNodes(0).ChildNodes(1).ChildNodes(0).InnerText.ToString.Replace(".", ","), Doc.ChildNodes(0).ChildNodes(1).ChildNodes(1).InnerText.ToString.Replace(".", ","))
        End Get
    End Property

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
