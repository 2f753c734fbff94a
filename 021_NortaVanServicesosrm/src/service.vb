' Holds the server base address, API version, start and end points, and either waypoints or items
' for one routing job. Viaroute, Trip and Matrix are created lazily on first read; each builds its
' request from uri and wp() and parses the reply with JsonToXML. wp() rounds and formats the
' coordinates for version 4 or 5 URLs. decodePolyline unpacks encoded geometry, and Groups buckets
' item pins by hour group.
Imports System.Net
Imports System.Runtime.Serialization.Json
Imports System.Xml
Imports System.Xml.Linq
Imports DevExpress.XtraMap

Public Class Service

    Implements IDisposable
    ''' <summary>
    ''' Filled only by the second constructor; HourGroups and Groups read it.
    ''' </summary>
    Public infos As List(Of Item)
    Private StartPoint As GeoPoint
    Private EndPoint As GeoPoint
    ''' <summary>
    ''' Base address; every request appends its own path after a slash.
    ''' </summary>
    Protected Friend uri As String
    ''' <summary>
    ''' Chooses the URL format in wp() and Trip: 4 builds loc= query pairs, 5 semicolon-separated
    ''' pairs; any other value makes wp() return an empty string.
    ''' </summary>
    Protected Friend Version As Int16
    Private clrs As System.Drawing.Color() = {System.Drawing.Color.Red, System.Drawing.Color.Blue, System.Drawing.Color.Magenta, System.Drawing.Color.DarkMagenta, System.Drawing.Color.Orange, System.Drawing.Color.Gold, System.Drawing.Color.LightBlue, System.Drawing.Color.LemonChiffon, System.Drawing.Color.Khaki, System.Drawing.Color.Khaki, System.Drawing.Color.DarkKhaki, System.Drawing.Color.Goldenrod, System.Drawing.Color.Gray, System.Drawing.Color.Black}

    Private _WayPoints As List(Of WaypointTrans)
    Public ReadOnly Property WayPoints As List(Of WaypointTrans)
        Get
            Return _WayPoints
        End Get
    End Property

    ''' <summary>
    ''' Wraps every GeoPoint of Data in a WaypointTrans in the same order; start and end are kept
    ''' apart and only joined in by wp().
    ''' </summary>
    Sub New(Uri As String, version As Int16, StartPoint As GeoPoint, EndPoint As GeoPoint, Data As List(Of GeoPoint), Optional ByVal uTurns As Boolean = False)
        Me.uri = Uri
        Me.StartPoint = StartPoint
        Me.EndPoint = EndPoint
        _WayPoints = New List(Of WaypointTrans)
        For Each i As GeoPoint In Data
            _WayPoints.Add(New WaypointTrans(Me.uri, i))
        Next
        Me.Version = version
    End Sub

    ''' <summary>
    ''' WayPoints stays Nothing here, so wp() and the requests built from it need the first
    ''' constructor.
    ''' </summary>
    Sub New(Uri As String, StartPoint As GeoPoint, EndPoint As GeoPoint, Data As List(Of Item), Version As Int16)
        Me.uri = Uri
        Me.infos = Data
        Me.StartPoint = StartPoint
        Me.EndPoint = EndPoint
        Me.Version = Version
    End Sub

    Private _Viaroute As Viaroute = Nothing
    Public ReadOnly Property Viaroute As Viaroute
        Get
            ' Built on first read and reused, so the viaroute request goes out once per Service.
            If Equals(_Viaroute, Nothing) Then
                _Viaroute = New Viaroute(Me)
            End If
            Return _Viaroute
        End Get
    End Property

    Private _Trip As Trip = Nothing
    Public ReadOnly Property Trip As Trip
        Get
            ' A failing request leaves _Trip as Nothing, so the next read sends it again; the
            ' exception reaches the caller.
            If Equals(_Trip, Nothing) Then
                Try
                    _Trip = New Trip(Me, False)
                Catch ex As Exception
                    Throw ex
                End Try
            End If
            Return _Trip
        End Get
    End Property

    Private _Matrix As Matrix = Nothing
    Public ReadOnly Property Matrix As Matrix
        Get
            If Equals(_Matrix, Nothing) Then
                _Matrix = New Matrix(Me)
            End If
            Return _Matrix
        End Get
    End Property

    Private _HourGroup As List(Of HourGroup) = Nothing
    Protected Friend ReadOnly Property HourGroups As List(Of HourGroup)
        Get
            ' Distinct uses HourGroup's own equality, so items whose groups compare equal share
            ' one entry.
            If Equals(_HourGroup, Nothing) Then
                _HourGroup = infos.Select(Function(i) i.Group).Distinct.ToList
            End If
            Return _HourGroup
        End Get
    End Property

    Private _Groups As Dictionary(Of HourGroup, List(Of MapCustomElement)) = Nothing
    Public ReadOnly Property Groups As Dictionary(Of HourGroup, List(Of MapCustomElement))
        Get
            If Equals(_Groups, Nothing) Then
                _Groups = New Dictionary(Of HourGroup, List(Of MapCustomElement))
                ' Keys are added ordered by Start, then Finish, each mapped to the Pin of every
                ' item whose Group equals it, in infos order.
                For Each g As HourGroup In HourGroups.OrderBy(Function(c) c.Start).ThenBy(Function(c) c.Finish).Select(Function(c) c).ToList
                    _Groups.Add(g, infos.Where(Function(i) i.Group.Equals(g)).Select(Function(i) i.Pin).ToList)
                Next
            End If
            Return _Groups
        End Get
    End Property


    ''' <summary>
    ''' Waypoint part of the query, built on the first wp() call and reused afterwards; start and
    ''' end are rebuilt each call.
    ''' </summary>
    Private _wp As String = ""
    Public Function wp() As String
        Dim ret = ""
        Select Case Me.Version
            Case 4
                If _wp.Length = 0 Then
                    For Each w As WaypointTrans In WayPoints
                        ' Six-decimal rounding plus comma-to-point swap keeps the URL
                        ' culture-independent; each pair ends with &.
                        Dim S As String = String.Format("loc={0},{1}&", Math.Round(w.Matched.Latitude, 6).ToString.Replace(",", "."), Math.Round(w.Matched.Longitude, 6).ToString.Replace(",", "."))
                        _wp &= S
                    Next
                    If _wp.Length > 0 Then
                        ' Drops the final separator, so two waypoints give loc=a,b&loc=c,d.
                        _wp = String.Format("{0}", _wp.Substring(0, _wp.Length - 1))
                    Else
                        _wp = ""
                    End If
                End If
                ' With no waypoints the middle part is empty and two & separators meet.
                Dim StartWaypoint As New WaypointTrans(Me.uri, StartPoint)
                Dim EndWaypoint As New WaypointTrans(Me.uri, EndPoint)
                Dim Start As String = String.Format("loc={0},{1}", Math.Round(StartWaypoint.Matched.Latitude, 6).ToString.Replace(",", "."), Math.Round(StartWaypoint.Matched.Longitude, 6).ToString.Replace(",", "."))
                Dim Finish As String = String.Format("loc={0},{1}", Math.Round(EndWaypoint.Matched.Latitude, 6).ToString.Replace(",", "."), Math.Round(EndWaypoint.Matched.Longitude, 6).ToString.Replace(",", "."))
                ret = String.Format("{0}&{1}&{2}", Start, _wp, Finish)
            Case 5
                If _wp.Length = 0 Then
                    For Each w As WaypointTrans In WayPoints
                        ' Same rounding as version 4, but bare lat,lon pairs joined by semicolons
                        ' for use inside the URL path.
                        Dim S As String = String.Format("{0},{1};", Math.Round(w.Matched.Latitude, 6).ToString.Replace(",", "."), Math.Round(w.Matched.Longitude, 6).ToString.Replace(",", "."))
                        _wp &= S
                    Next
                    If _wp.Length > 0 Then
                        _wp = String.Format("{0}", _wp.Substring(0, _wp.Length - 1))
                    Else
                        _wp = ""
                    End If
                End If
                Dim StartWaypoint As New WaypointTrans(Me.uri, StartPoint)
                Dim EndWaypoint As New WaypointTrans(Me.uri, EndPoint)
                Dim Start As String = String.Format("{0},{1}", Math.Round(StartWaypoint.Matched.Latitude, 6).ToString.Replace(",", "."), Math.Round(StartWaypoint.Matched.Longitude, 6).ToString.Replace(",", "."))
                Dim Finish As String = String.Format("{0},{1}", Math.Round(EndWaypoint.Matched.Latitude, 6).ToString.Replace(",", "."), Math.Round(EndWaypoint.Matched.Longitude, 6).ToString.Replace(",", "."))
                ret = String.Format("{0};{1};{2}", Start, _wp, Finish)
        End Select


        Return ret
    End Function

    ''' <summary>
    ''' JsonReaderWriterFactory maps JSON to XML under a "root" element, with object members as
    ''' child elements and array entries as "item" elements; the XElement is serialised and reloaded
    ''' to get an XmlDocument. Malformed JSON throws from the reader.
    ''' </summary>
    Public Function JsonToXML(json As String) As XmlDocument
        Dim ret As New XmlDocument
        Using xdr As XmlDictionaryReader = JsonReaderWriterFactory.CreateJsonReader(System.Text.Encoding.UTF8.GetBytes(json), XmlDictionaryReaderQuotas.Max)
            Dim xel As XElement = Xml.Linq.XElement.Load(xdr)
            ret.LoadXml(xel.ToString)
        End Using
        Return ret
    End Function

    ''' <summary>
    ''' Decodes the encoded-polyline format: each value is a run of 5-bit chunks offset by 63, bit
    ''' 0x20 meaning another chunk follows; latitude and longitude are running sums of deltas
    ''' divided by 1e6, so six decimals. Null or empty input returns Nothing, not an empty list.
    ''' </summary>
    Public Function decodePolyline(polyline As String) As List(Of GeoPoint)
        If polyline Is Nothing OrElse String.Equals(polyline, "") Then Return Nothing
        Dim strechar() As Char = polyline.ToCharArray
        Dim ret As New List(Of GeoPoint)
        Dim Lchr, Accum, Currchar, Index, Lat, Lon As Integer
        Lat = 0
        Index = 0
        While (Index < strechar.Length)
            Accum = 0
            Lchr = 0
            Do
                Index = Index + 1
                Currchar = AscW(strechar(Index - 1)) - 63
                ' The n-th chunk is shifted left by 5*n bits, so the first chunk holds the lowest
                ' bits.
                Accum = Accum Or ((Currchar And 31) << (Lchr * 5))
                Lchr = Lchr + 1
            Loop While (Currchar >= 32 AndAlso Index < strechar.Length)

            ' A string ending right after a latitude stops the loop without adding a half point.
            If (Index >= strechar.Length) Then Exit While
            ' Zigzag decoding: an odd accumulator is negative, e.g. 3 gives Not(1) = -2, while 4
            ' gives 2.
            Lat = Lat + (If((Accum And 1) = 1, Not (Accum >> 1), (Accum >> 1)))
            Accum = 0
            Lchr = 0
            Do
                Index = Index + 1
                Currchar = AscW(strechar(Index - 1)) - 63
                Accum = Accum Or ((Currchar And 31) << (Lchr * 5))
                Lchr = Lchr + 1
            Loop While (Currchar >= 32 AndAlso Index < strechar.Length)

            ' Unlike the latitude check, the longitude may end the string if its last chunk has no
            ' continuation bit, so the final point is still added.
            If (Index >= strechar.Length AndAlso Currchar >= 32) Then Exit While
            Lon = Lon + (If((Accum And 1) = 1, Not (Accum >> 1), Accum >> 1))
            ret.Add(New GeoPoint(Convert.ToDouble(Lat) / 1000000.0#, Convert.ToDouble(Lon) / 1000000.0#))
        End While
        Return ret
    End Function

    Private _Table As Data.DataTable

    Public Function Table() As Data.DataTable
        Return _Table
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

    ''' <summary>
    ''' Matched returns the Original point unchanged, so wp() sends the input coordinates as given.
    ''' </summary>
    Public Class WaypointTrans
        Private _uri As String
        Private _Original As GeoPoint
        Private _Matched As GeoPoint

        Sub New(Uri As String, Point As GeoPoint)
            _uri = Uri
            _Original = Point
        End Sub

        Public ReadOnly Property Original As GeoPoint
            Get
                Return _Original
            End Get
        End Property

        Public ReadOnly Property Matched As GeoPoint
            Get
                Return _Original
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Reading Matrix.Table sends the table request on first use. For row r, column r+1 is col_r,
    ''' so idx is r+1; e.g. with three locations (four columns) row 0 builds the key |1|2.
    ''' </summary>
    Public Function CalculateMatrix(Start As GeoPoint, Points As List(Of GeoPoint)) As Dictionary(Of String, Decimal)
        Dim ret As New Dictionary(Of String, Decimal)
        Dim Rows = Me.Matrix.Table.Rows
        For Each row As Data.DataRow In Rows
            Dim key As String = ""
            Dim value As Decimal = Nothing
            Dim idx As Integer = row.Table.Columns.IndexOf(row.Table.Columns(Rows.IndexOf(row) + 1))
            For i As Integer = 1 To idx
                key &= String.Format("|{0}", i)
            Next
            For i As Integer = row.Table.Columns.IndexOf(row.Table.Columns(Rows.IndexOf(row) + 1)) + 1 To row.Table.Columns.Count - 2
                key &= String.Format("|{0}", i)
            Next
        Next
        Return ret
    End Function

End Class
