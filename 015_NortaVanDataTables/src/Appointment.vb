' Defines a serializable appointment record and a constructor that fills it from a DevExpress XPO
' object by reflection. The record holds times, Guid links to related rows, flags and scheduling
' text. Public properties inherited from GuidBase are copied in the same loop. Priority is the
' only property here whose type is not a System type. Whether it is copied by name or receives the
' OID therefore depends on the namespace that Priorities is declared in.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class Appointment
    Inherits GuidBase

    <DataMember>
    Public Property DoDate As DateTime
    <DataMember>
    Public Property Start As DateTime
    <DataMember>
    Public Property Finish As DateTime
    ''' <summary>
    ''' Guid and other System types fail the NortaVan.Data.Tables prefix test, so they copy the
    ''' same-named member. A value SetValue rejects leaves the property at its default.
    ''' </summary>
    <DataMember>
    Public Property Customer As Guid
    <DataMember>
    Public Property Description As String
    <DataMember>
    Public Property Priority As Priorities
    <DataMember>
    Public Property HourGroup As Guid
    <DataMember>
    Public Property Route As Guid
    <DataMember>
    Public Property ExtraWork As Boolean
    ''' <summary>
    ''' A source value of a wider type such as Int32 cannot be assigned to this Int16 property by
    ''' SetValue, so Sort would stay 0.
    ''' </summary>
    <DataMember>
    Public Property Sort As Int16
    <DataMember>
    Public Property Arrival As DateTime
    <DataMember>
    Public Property ExtraTime As DateTime
    <DataMember>
    Public Property Distance As Decimal
    <DataMember>
    Public Property Duration As DateTime
    <DataMember>
    Public Property Group As Int16

    <DataMember>
    Public Property CallBefore As Boolean
    <DataMember>
    Public Property Quantity As Int16
    <DataMember>
    Public Property Deadline As DateTime
    <DataMember>
    Public Property Tasks As String
    <DataMember>
    Public Property DeliveryAddress As Guid
    <DataMember>
    Public Property Canceled As Boolean
    <DataMember>
    Public Property AltHourGroup As Guid
    <DataMember>
    Public Property AltStart As DateTime
    <DataMember>
    Public Property AltFinish As DateTime
    <DataMember>
    Public Property ReminderInfo As String
    <DataMember>
    Public Property RecurrenceInfo As String
    <DataMember>
    Public Property FullStart As DateTime
    <DataMember>
    Public Property FullFinish As DateTime
    <DataMember>
    Public Property ResourceId As String
    <DataMember>
    Public Property AllDay As Boolean

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Because Me.GetType() is used, a subclass's extra public properties are also filled here.
    ''' </summary>
    Public Sub New(ByVal o As Object)
        Dim bol As Boolean = True

        Dim type As Type = Me.GetType()
        Dim obj As DevExpress.Xpo.XPCustomObject = CType(o, DevExpress.Xpo.XPCustomObject)

        For Each props As System.Reflection.PropertyInfo In type.GetProperties
            Try
                Dim property1 As System.Reflection.PropertyInfo = type.GetProperty(props.Name)
                Dim assembly As System.Reflection.Assembly = type.Assembly
                ' This is a plain prefix match on FullName, so only types whose full name begins
                ' exactly with NortaVan.Data.Tables take the OID branch.
                Select Case props.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case False
                        ' Example: for Route, FullName is System.Guid, so this arm calls
                        ' GetMemberValue("Route") and stores the result if it is a Guid.
                        property1.SetValue(Me, obj.GetMemberValue(props.Name), Nothing)
                    Case bol
                        ' Every property that reaches this arm gets the same value, so two such
                        ' properties would both hold the source's OID.
                        property1.SetValue(Me, obj.GetMemberValue("OID"), Nothing)
                End Select
            Catch ex As Exception

            End Try
        Next
        obj = Nothing

    End Sub

End Class
