' Requests a trip from the routing server for the parent Service's start, waypoints and end, and
' keeps the parsed reply. The URL form follows the parent's Version, and the waypoint part always
' comes from parent.wp(). Permutation and iPermutation read the "permutation" node out of the base
' class's MainTrip into a table.
Imports System.IO
Imports System.Net
Imports System.Runtime.Serialization.Json
Imports System.Text
Imports DevExpress.XtraMap
Imports System.Xml

Public Class Trip : Inherits DirectionsBase

    Private ReadOnly Property Version As Int16
        Get
            Return _parent.Version
        End Get
    End Property
    Public Sub New(parent As Service, Optional ByVal AllowUturns As Boolean = False, Optional ByVal Alternatives As Boolean = False)
        MyBase.New(parent, DirectionsBase.RunAs.Trip, 4)
        Me._parent = parent
        Try
            Select Case Me.Version
                Case 4
                    uri = New Uri(String.Format("{0}/trip?{1}&instructions=true&output=json&uturns={2}", parent.uri, parent.wp, AllowUturns.ToString.ToLower))
                Case 5
                    ' Version 5 puts the coordinates in the path and asks for steps, full polyline
                    ' geometry and annotations.
                    uri = New Uri(String.Format("{0}/trip/v1/Car/{1}?steps=true&geometries=polyline&overview=full&annotations=true", parent.uri, parent.wp))
            End Select
            Dim request As HttpWebRequest = WebRequest.Create(uri)
            Dim response As HttpWebResponse = request.GetResponse()
            Dim encode As System.Text.Encoding = System.Text.Encoding.UTF8
            Using reader As StreamReader = New StreamReader(response.GetResponseStream, encode)
                Dim json As String = reader.ReadToEnd
                Doc = _parent.JsonToXML(json)
                ' The C:\TEMP folder must exist, otherwise Save throws and the constructor fails.
                Doc.Save("C:\TEMP\Trip.xml")
            End Using
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    Public Function TripOrder() As List(Of Int16)
        Dim ret As New List(Of Int16)
        For Each w As Service.WaypointTrans In _parent.WayPoints
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Any failure while reading the node, including a missing one, is swallowed and Nothing is
    ''' returned; otherwise the first table the DataSet infers.
    ''' </summary>
    Public Function Permutation() As Data.DataTable
        Dim ret As Data.DataTable = Nothing
        Try
            Dim tSet As New Data.DataSet
            tSet.ReadXml(New XmlNodeReader(iPermutation), Data.XmlReadMode.Auto)
            ret = tSet.Tables(0)
        Catch ex As Exception

        End Try
        Return ret
    End Function

    Public ReadOnly Property iPermutation As XmlNode
        Get
            Return xmlHelper.FindNode(MainTrip.ChildNodes, "permutation")
        End Get
    End Property

End Class
