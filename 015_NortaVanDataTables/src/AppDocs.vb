' Defines a serializable record of Guid links plus a Remarks string, built from an XPO object by
' reflection. Any public properties inherited from GuidBase go through the same loop. System.Guid
' and System.String fail the NortaVan.Data.Tables prefix test, so every property declared here is
' copied by name and none takes the OID.
Imports System.Runtime.Serialization
Imports NortaVan.Core.General

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<DataContract()>
Public Class AppDocs
    Inherits GuidBase
    <DataMember> _
    Public Property Appointment As Guid
    <DataMember> _
    Public Property Type As Guid
    <DataMember> _
    Public Property DeliveryNote As Guid
    <DataMember> _
    Public Property Document As Guid
    <DataMember> _
    Public Property Remarks As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal o As Object)
        Dim bol As Boolean = True

        Dim type As Type = Me.GetType()
        Dim obj As DevExpress.Xpo.XPCustomObject = CType(o, DevExpress.Xpo.XPCustomObject)

        For Each props As System.Reflection.PropertyInfo In type.GetProperties
            Try
                Dim property1 As System.Reflection.PropertyInfo = type.GetProperty(props.Name)
                Dim assembly As System.Reflection.Assembly = type.Assembly
                Select Case props.PropertyType.FullName.StartsWith("NortaVan.Data.Tables")
                    Case False
                        ' If the source member holds something other than a Guid, SetValue throws
                        ' and the catch leaves the property at Guid.Empty.
                        property1.SetValue(Me, obj.GetMemberValue(props.Name), Nothing)
                    Case bol
                        property1.SetValue(Me, obj.GetMemberValue("OID"), Nothing)
                End Select
            Catch ex As Exception

            End Try
        Next
        obj = Nothing

    End Sub
End Class
