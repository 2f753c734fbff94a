' Data-contract row joining an Appointment to a document with an AppType; Document is typed as
' Invoice.
Imports System.Runtime.Serialization

Namespace Tables
    <CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class AppDocs
        Inherits GuidBase
        <DataMember> Public Property Appointment As Appointment
        <DataMember> Public Property Type As AppType
        <DataMember> Public Property Document As Invoice
    End Class
End Namespace
