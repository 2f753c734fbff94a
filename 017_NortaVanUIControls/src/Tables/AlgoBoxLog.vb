' Data-contract log row tied to an EmailAccount. It has no base class, so it declares its own OID,
' Counter and Created/Updated stamps.
Imports System.Runtime.Serialization

Namespace Tables
    <CompilerServices.DesignerGenerated>
    <DataContract>
    Public Class AlgoBoxLog
        <DataMember> Public Property Terminal As EmailAccount

        <DataMember> Public Property OID As Guid
        <DataMember> Public Property Counter As Int64
        <DataMember> Public Property Created As DateTime
        <DataMember> Public Property Updated As DateTime
    End Class
End Namespace
