' Abstract serializable base that adds code, description, color, enabled flag and sort order to
' the identity and timestamp fields it inherits from GuidBase.
Imports System.Runtime.Serialization
Namespace Tables

<DataContract()>
Public MustInherit Class Auxiliary
    Inherits GuidBase

    <DataMember()>
    Public Property CODE As String
    <DataMember()>
    Public Property DESCRIPTION As String
    <DataMember()>
    Public Property COLOR As String
    <DataMember()>
    Public Property ENABLED As Boolean
    <DataMember()>
    Public Property SORT As Short

End Class
End Namespace
