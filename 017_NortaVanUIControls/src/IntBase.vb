' Concrete counterpart to GuidBase keyed by a Long OID, without the counter field.
Imports System.Runtime.Serialization
Namespace Tables
<DataContract()>
Public Class IntBase
    <DataMember()>
    Public Property OID As Long
    <DataMember()>
    Public Property Created As Date
    <DataMember()>
    Public Property Updated As Date
End Class
End Namespace
