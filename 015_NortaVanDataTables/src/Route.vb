' Route is a DataContract class whose DataMember properties can be filled from an XPO persistent
' object through the second constructor. That constructor walks every public property of the
' runtime type, including those inherited from Auxiliary, and copies the value of the source
' member with the same name. A failure on any one property is caught and skipped, so a source that
' only partly matches still yields an object.
Imports System.Reflection
Imports System.Runtime.Serialization
Imports DevExpress.Xpo


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class Route
  Inherits Auxiliary


#Region "Properties"

  ''' <summary>
  ''' These properties are typed as Guid, DateTime, Boolean, String, Decimal, Int16 or
  ''' RoundTripOptions. The System-typed ones have names starting with "System.", so the constructor
  ''' always copies them by name and never takes the OID branch.
  ''' </summary>
  <DataMember()>
  Public Property Truck() As System.Guid
  <DataMember()>
  Public Property StartTime() As System.DateTime
  <DataMember()>
  Public Property DeliveryTime() As System.DateTime
  <DataMember()>
  Public Property ExtraTime() As System.DateTime
  <DataMember()>
  Public Property TimeFrameBefore() As System.DateTime
  <DataMember()>
  Public Property TimeFrameAfter() As System.DateTime
  <DataMember()>
  Public Property Optimize() As System.Boolean
  <DataMember()>
  Public Property AvoidTolls() As System.Boolean
  <DataMember()>
  Public Property AvoidHighWays() As System.Boolean
  <DataMember()>
  Public Property AvoidFeries() As System.Boolean
  <DataMember()>
  Public Property DrawPath() As System.Boolean
  <DataMember()>
  Public Property DrawPins() As System.Boolean
  <DataMember()>
  Public Property AllowUTurns() As System.Boolean
  <DataMember()>
  Public Property StartPoint_Lat() As String
  <DataMember()>
  Public Property StartPoint_Lon() As String
  <DataMember()>
  Public Property StartPoint_FoundAs() As String
  <DataMember()>
  Public Property EndPoint_Lat() As String
  <DataMember()>
  Public Property EndPoint_Lon() As String
  <DataMember()>
  Public Property EndPoint_FoundAs() As String
  <DataMember()>
  Public Property TrafficLoadingFactor() As Decimal
  <DataMember()>
  Public Property ForeColor() As System.String
  <DataMember()>
  Public Property StartCounter() As Int16
  <DataMember()>
  Public Property RoundTrip() As Core.General.RoundTripOptions
  <DataMember()>
  Public Property AppDay() As System.DateTime

#End Region

  Public Sub New()

  End Sub
  ''' <summary>
  ''' Example: StartTime is System.DateTime, so the False case sets it from
  ''' Xo.GetMemberValue("StartTime"). If reading or setting throws, StartTime keeps its default. If
  ''' o is Nothing, Xo is Nothing, so every property fails inside the Try and all of them stay at
  ''' their defaults.
  ''' </summary>
  Public Sub New(ByVal o As Object)
    Dim IsTableRef = True
    Dim t = Me.GetType
    Dim Xo = DirectCast(o, XPCustomObject)
    For Each PI As PropertyInfo In t.GetProperties
      Try
        Dim PIV = t.GetProperty(PI.Name)
        Dim A As Assembly = t.Assembly
        ' Properties whose type name starts with NortaVan.Data.Tables get the source's OID instead
        ' of a same-named member.
        Select Case PI.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
          Case False
            PIV.SetValue(Me, Xo.GetMemberValue(PI.Name))
          Case IsTableRef
            PIV.SetValue(Me, Xo.GetMemberValue("OID"))
        End Select
      Catch ex As Exception

      End Try
    Next
    Xo = Nothing
  End Sub

End Class
