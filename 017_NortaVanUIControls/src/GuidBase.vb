' Abstract data-contract base giving records a Guid key, a Long counter, and created and updated
' dates.
Imports System.Runtime.Serialization
Namespace Tables

<DataContract()>
Public MustInherit Class GuidBase

    <DataMember()>
    Public Property OID As Guid
    <DataMember()>
    Public Property Counter As Long
    <DataMember()>
    Public Property Created As Date
    <DataMember()>
    Public Property Updated As Date

End Class
End Namespace
